' Drives a grid panel of tKatalog records: the toolbar setup, dialog launching, EAN filtering,
' choice of editor and persistence of its image setting. PredInit registers replacement columns
' and PoInit sets each toolbar item's visibility and enabled state from settings, licences and
' user permissions. Most toolbar handlers open a modal dialog for the focused record and often
' call RefreshGrid afterwards. The ZobrazitEditFormEAN flag is shared state: ZadajEAN and the
' EditacnyFormularSpust overloads set it, and PredEditFormCreate reads it and clears it to pick
' the editor type. SaveControls and RestoreControls keep the image on/off state in
' PomObjPreGridKatalogoveKarty together with the base layout.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Data.Baleny
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog

    Inherits uPanelGrid

    ''' <summary>
    ''' Builds one grid filter from the code entered in the dialog. A record matches when its EAN
    ''' equals the code, when any item in its EANy collection has an Ean starting with it, or when a
    ''' linked tMjPV object has an Ean starting with it. For example, entering "858" matches a
    ''' record whose EAN is exactly "858" and also one with an extra code "8581234". Cancelling, or
    ''' confirming an empty code, leaves the current filter unchanged.
    ''' </summary>
    Private Sub FiltrujKartyPodlaEANu()
        Dim dialog As New FormFiltrujEAN(oAplikaciaWin)
        Dim EAN As String = String.Empty
        dialog.ShowDialog()
        If dialog.DialogResult = Windows.Forms.DialogResult.OK Then
            EAN = dialog.HladanyEAN
            If Not String.IsNullOrEmpty(EAN) Then
                ' The code is bound to the ? placeholder as a parameter and is not placed into the
                ' criteria text. NameOf keeps the property names tied to the class members.
                Dim KriterionEan As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKatalog.EAN)), EAN)
                ' The square brackets after the collection make this an "any element matches" test
                ' over EANy.
                Dim kriterionPodializvovychEAN As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}[StartsWith({1}, ?)]", NameOf(tKatalog.EANy), NameOf(tEANKarty.Ean)), EAN)
                ' The free join "[<tMjPV>]" searches all tMjPV objects. "^.Oid" refers to the
                ' outer catalog record, so only tMjPV objects whose Katalog is the record being
                ' tested count.
                Dim kriterionPodlaAlternacnichCisiel As CriteriaOperator = CriteriaOperator.Parse("[<tMjPV>][^.Oid = Katalog.Oid And StartsWith(Ean, ?)]", EAN)

                ' Assigning ActiveFilterCriteria replaces any filter already on the view. It does
                ' not add to it.
                GridView.ActiveFilterCriteria = GroupOperator.Combine(GroupOperatorType.Or, KriterionEan, kriterionPodializvovychEAN, kriterionPodlaAlternacnichCisiel)
            End If
        End If
        ' HladanyEAN has already been read above, so the dialog can be released here.
        dialog.Dispose()
    End Sub

    Private Sub KopirujKarty()
        ' The grid is reloaded once the modal dialog closes, whatever the dialog returned.
        Dim DialogK As New KopirovanieKarietNaSklady(oAplikaciaWin, Me, False)
        DialogK.ShowDialog()
        DialogK.Dispose()
        RefreshGrid()
    End Sub

    Private Sub RobEtikety()
        Dim DialogEt As New GridEtikety(oAplikaciaWin, Me)
        DialogEt.ShowDialog()
        DialogEt.Dispose()
    End Sub

    Private Overloads Sub TlacCennik()
        ' Same permission test that PoInit uses to disable the button. Here it stops the
        ' price-list dialog from opening for users without VidietMarzu.
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Nepovoleny Then Exit Sub
        Dim DialogC As New KatalogCennikTlac(oAplikaciaWin, Me)
        DialogC.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both refresh events end up here. The only work is recomputing whether the production-number
    ''' button is enabled, because the focused record may have changed.
    ''' </summary>
    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub


    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    ''' <summary>
    ''' A child refresh also redraws the images, but only when an image helper exists.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
        If oFwObrazkovyHelper IsNot Nothing Then
            oFwObrazkovyHelper.ZobrazObrazkyVOkne()
        End If
    End Sub

    ''' <summary>
    ''' Leaves CancelDelete and HlaskaMazania untouched, so this handler never blocks a delete or
    ''' adds a message.
    ''' </summary>
    Private Sub uPanelGridPol_BeforeDelete(ByVal DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim Pom = DirectCast(DeleteObject, tKatalog)
        If Pom Is Nothing Then Exit Sub
    End Sub

    ''' <summary>
    ''' Flips the image display and then copies the new state into PomObjPreGridKatalogoveKarty, so
    ''' that the next SaveControls writes it out.
    ''' </summary>
    Private Sub ZapniVypniPanelObrazko()
        If oFwObrazkovyHelper IsNot Nothing Then
            oFwObrazkovyHelper.ZapniVypniObrazky(Not oFwObrazkovyHelper.ObrazkyZapnute)
            PomObjPreGridKatalogoveKarty.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
        End If
    End Sub

    ''' <summary>
    ''' The button is enabled only when the production-number module is on and a record is focused.
    ''' When MamVc is False, PoInit has already hidden the button, so its state is left alone here.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        If MamVc Then
            If EditKatalog IsNot Nothing Then
                BarButtonVyrobneCisla.Enabled = True
            Else
                BarButtonVyrobneCisla.Enabled = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does nothing without a focused record. Otherwise it reloads the grid after the dialog
    ''' closes.
    ''' </summary>
    Private Sub ZobrazGridVyrobnychCisel()
        If EditKatalog IsNot Nothing Then
            Dim vyrobneCislaDialog = New GridVyrobnychCisel(oAplikaciaWin, EditKatalog, Nothing)
            vyrobneCislaDialog.ShowDialog()
            vyrobneCislaDialog.Dispose()
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' Each DoplnDoZamenStlpcov call passes a property name, a replacement column name and a
    ''' caption. The two price columns get the period suffix: with suffix s, CenaPriem maps to
    ''' "CenaPriem" &amp; s and gets the caption "Cena priem. " &amp; s &amp; "*".
    ''' </summary>
    Private Sub DajZmeneneStlpce()
        ' The Cislo column is swapped for CisloNum only when numeric card numbers are enabled in
        ' the global settings.
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CislaKarietNumericke Then DoplnDoZamenStlpcov(NameOf(tKatalog.Cislo), NameOf(tKatalog.CisloNum), "Číslo", False)
        ' Creates the period parameters on demand, so ObdobieOdStr below is always read from an
        ' existing object.
        If Uow.ParamObjekt Is Nothing Then Uow.ParamObjekt = New ParametreObdobiaPreUow(oAplikaciaData.ROT.Obdobie, 12)
        Dim sufStr As String = Uow.ParamObjekt.ObdobieOdStr
        ' The asterisk is appended to the captions of both period-dependent price columns.
        Dim tabKriterion As String = "*"
        DoplnDoZamenStlpcov(NameOf(tKatalog.CenaPriem), "CenaPriem" & sufStr, "Cena priem. " & sufStr & tabKriterion, False)
        DoplnDoZamenStlpcov(NameOf(tKatalog.CenaPriemBezON), "CenaPriemBezON" & sufStr, "Cena priem.bez ON " & sufStr & tabKriterion, False)
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        ' Runs after the base PredInit, so the base preparation is finished before the
        ' replacements are registered.
        DajZmeneneStlpce()
    End Sub

    Public Overrides Sub PoInit()
        ' Both selection helpers are created before MyBase.PoInit, so they already exist while the
        ' base initialization runs. Every visibility rule below comes after it and takes
        ' precedence over what the base sets for those items.
        VyberSkladov = New VyberSkladHelper(Me, BarEditItemVyberSkladu)
        VyberVariantov = New VyberVariantovHelper(Me, BarEditItemVyberVariantov, ADE)
        MyBase.PoInit()
        ' Kept in MamVc because ZmenVolbyMenuFunkcie checks it again on every refresh.
        MamVc = oAplikaciaData.DajViditelnost("FenrevelModulyVyrCisla")
        If Not MamVc Then BarButtonVyrobneCisla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Without VidietMarzu, both the price-list print and the card-occurrence view are
        ' disabled. Their methods repeat the same check.
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Nepovoleny Then
            BarButtonItemTlacCennik.Enabled = False
            BarButtonItemVyskytKarty.Enabled = False
        End If

        BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        ' Only the exact value Povoleny enables price changes; any other access level leaves the
        ' button disabled.
        Dim HromadnaZmenaCien = ADE.AktualnyUzivatel.Pristup("FENREVEL_HromZmenaCien") = ePristup.Povoleny
        BarButtonItemZC.Enabled = HromadnaZmenaCien

        ' These three items are hidden when multi-categories are off. NastavMini can hide two of
        ' them again under the Mini licence.
        If Not ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
            BarButtonItemMultiKatEdit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemMultiKatFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItem9.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' All five BaseLinker items follow the same global flag. Three of them are decided again
        ' further down.
        BarSubItemBaseMenu.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        BarButtonItemOdoslanieStavuKartyNaBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        BarButtonItemPriradenieIDBasePolozkam.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        BarButtonItemOdosielanieStavuKarietNaBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        BarButtonItemNastavenieFixnehoStavuPreBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        ' ZrusitV is shown only for Obrarel. The OBRAREL import button is hidden otherwise, and
        ' for Obrarel it keeps the designer's visibility.
        If ADE.SpolocneAppDataEcoSun.Obrarel Then
            BarButtonItemZrusitV.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemNacitanieKarietzOBRAREL.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemZrusitV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' The VAT change item appears only for VAT payers.
        If Not oAplikaciaData.PlatcaDPH Then BarButtonItemZmenaDPH.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        If Not ADE.SpolocneAppDataEcoSun.Galratro Then BarButtonItemGTIN.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        If Not ADE.DajViditelnost("FenrevelModulyVarianty") Then BarEditItemVyberVariantov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' The item is hidden only when Nove24 holds and, in addition, either the parameter module
        ' is not visible or the Mini licence applies. For example, with Mini True and Nove24 False
        ' the item stays visible.
        If (Not ADE.DajViditelnost("FenrevelModulyParametre") Or Licencie.Mini) And Licencie.Nove24 Then BarButtonItemZmenaParametre.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Either the BRILETOR module or the excise-duty module is enough to show the excise
        ' recalculation item.
        Dim FenrevelModulyBriletor = ADE.Nastavenia.Global.FenrevelModulyBRILETOR OrElse ADE.Nastavenia.Global.FenrevelModulySpotrebnaDan
        BarButtonItemPrepocetSpotrebnejDane.Visibility = If(FenrevelModulyBriletor, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        BarButtonItemHromOdsObr.Visibility = If(oAplikaciaData.SpolocneAppData.Belrelin, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        ' This runs after the BaseLinker block above and overrides three of those items. With
        ' Wellalor they stay hidden even when BaseLinker is enabled. Otherwise they repeat the
        ' BaseLinker rule.
        If ADE.SpolocneAppDataEcoSun.Wellalor Then
            BarButtonItemImportKarietBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOdosielanieStavuKarietNaBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemNastavenieFixnehoStavuPreBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            BarButtonItemImportKarietBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            BarButtonItemOdosielanieStavuKarietNaBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            BarButtonItemNastavenieFixnehoStavuPreBase.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyBaseLinker, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        End If

        ' Called last, so under the Mini licence its four items end up hidden whatever the earlier
        ' rules decided.
        NastavMini()
    End Sub

    Private Sub NastavMini()
        If Licencie.Mini Then
            BarButtonVyrobneCisla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemMultiKatEdit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemMultiKatFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemZmenaObrPopisy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Opens the bulk-change dialog modally for this panel and does not refresh the grid
    ''' afterwards.
    ''' </summary>
    Public Overrides Sub HromadnaZmena()
        Dim Dialog = New HromadnaZmenaKatalog(Me)
        Dialog.ShowDialog()
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String)
        ' The base restores its layout first. With an empty file name nothing else happens.
        MyBase.RestoreControls(AkySubor)
        If AkySubor <> String.Empty Then
            PomObjPreGridKatalogoveKarty.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObjPreGridKatalogoveKarty.Subor) Then
                ' The helper state is loaded only when the file exists, and mamNacitane records
                ' that it was loaded. The images are switched to the stored flag even when no file
                ' was found.
                PomObjPreGridKatalogoveKarty.Nacitaj()
                PomObjPreGridKatalogoveKarty.mamNacitane = True
            End If
            If oFwObrazkovyHelper IsNot Nothing Then oFwObrazkovyHelper.ZapniVypniObrazky(PomObjPreGridKatalogoveKarty.ObrazkyZapnute)
        End If
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        ' Passes straight through to the base.
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub SaveControls(AkySubor As String)
        ' The base saves first. With a file name, the current image state is copied in before
        ' saving. With an empty name, Uloz writes to whichever file was set last.
        MyBase.SaveControls(AkySubor)
        If AkySubor <> String.Empty Then
            PomObjPreGridKatalogoveKarty.Subor = AkySubor
            If oFwObrazkovyHelper IsNot Nothing Then PomObjPreGridKatalogoveKarty.ObrazkyZapnute = oFwObrazkovyHelper.ObrazkyZapnute
            PomObjPreGridKatalogoveKarty.Uloz()
        Else
            PomObjPreGridKatalogoveKarty.Uloz()
        End If
    End Sub
    Public Overrides Sub SaveControls(AkySubor As String, NameDir As String)
        ' Passes straight through to the base.
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused. Otherwise the focused object is cast to tKatalog.
    ''' </summary>
    Public ReadOnly Property EditKatalog As tKatalog
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tKatalog)
        End Get
    End Property

    Private Sub BarButtonPredajneCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPredajneCeny.ItemClick
        ' Both of these buttons open EditKatalogKarta for the focused record and differ only in
        ' the FormParam key passed.
        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKatalog, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.FENREVEL, "PREDAJNECENY"), Nothing, Me, True)
    End Sub

    Private Sub BarButtonDoplnujuceUdaje_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDoplnkoveUdaje.ItemClick
        AplikaciaWin.MainForm.SpustEditOknoEditObj(EditKatalog, GetType(EditKatalogKarta), oAplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.FENREVEL, "DOPLNKOVEUDAJE"), Nothing, Me, True)
    End Sub

    Private Sub BarButtonItem2_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyskytKarty.ItemClick
        UkazVyskytKatalogKarty()
    End Sub

    Private Sub UkazVyskytKatalogKarty()
        ' Exits for users without VidietMarzu or when no record is focused.
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Nepovoleny Then Exit Sub
        Dim PomObj As tKatalog
        PomObj = DirectCast(FocusedObject, tKatalog)
        If PomObj Is Nothing Then Exit Sub

        Dim fp As New GridFormParametre
        ' Restricts the card grid to the tKarta records whose Katalog is the focused record's Oid.
        fp.Criteria = CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)} = ?", PomObj.Oid)
        fp.PomocnyObjekt = PomObj
        fp.TypZobrazenia = 10

        Dim kartaDialog As New GridKarta(oAplikaciaWin, fp)
        kartaDialog.ShowDialog()
    End Sub

    Private Sub BarButtonItemTlacCennik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacCennik.ItemClick
        TlacCennik()
    End Sub

    Private Sub BarButtonItem2_ItemClick_2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdpadySumar.ItemClick
        ' FormOdpady takes the application object as AplikaciaWinEcoSun, hence the cast.
        Dim okno = New FormOdpady(DirectCast(oAplikaciaWin, AplikaciaWinEcoSun))
        okno.ShowDialog()
    End Sub

    Private Sub uPanelGridKatalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The waste-fee summary follows the visibility of the FenrevelModulyOdpadRecykPopl module.
        ' The API import item is hidden unless Dallevio is set.
        If Not Systemove.IsDesignMode Then BarButtonItemOdpadySumar.Visibility = If(ParentbXtraForm.AplikaciaData.DajViditelnost("FenrevelModulyOdpadRecykPopl"), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        If Not ParentbXtraForm.AplikaciaData.SpolocneAppData.Dallevio Then BarButtonItemNacitanieKarietzAPI.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub BarButtonItemOprDuplKariet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOprDuplKariet.ItemClick
        Dim dialog As New OpravaDuplKariet(oAplikaciaWin, EditKatalog)
        dialog.ShowDialog()
        ' The grid is reloaded after the duplicate dialog closes, whatever it returned.
        RefreshGrid()

    End Sub

    Private Sub BarButtonItemSERVIS_VymazatOznacenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_VymazatOznacenie.ItemClick
        SERVIS_VymazatOznacenie()
    End Sub

    Private Sub SERVIS_VymazatOznacenie()
        Dim hlaska As String = String.Empty
        ' The grid refresh and the message happen only when the service call returns True. The
        ' message text comes back through the ByRef hlaska.
        If DataSpolfunEcoSun.VymazatStlpecServisnaSprava(ADE, GetType(tKatalog), hlaska) Then
            RefreshGrid()
            Info.Oznam(hlaska)
        End If
    End Sub

    Private Sub BarButtonItemSERVIS_VariantyKatalog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_VariantyKatalog.ItemClick
        VariantyOprava_Core(OpravaVarianty.eTypOpravy.Katalog_VariantyBezRodicov)
    End Sub

    Private Sub BarButtonItemSERVIS_VariantyKarty_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_VariantyKarty.ItemClick
        VariantyOprava_Core(OpravaVarianty.eTypOpravy.Karta_VariantyBezPlatnychRodicov)
    End Sub

    ''' <summary>
    ''' Attaches the progress handlers before Spust and detaches them after either outcome, so
    ''' repeated runs do not stack duplicate handlers on the event.
    ''' </summary>
    Private Sub VariantyOprava_Core(pTypOpravy As OpravaVarianty.eTypOpravy)
        Dim opravar As OpravaVarianty
        Dim hlaska As String = String.Empty

        opravar = New OpravaVarianty(ADE)
        AddHandler opravar.Zaciatok, AddressOf ProgressZaciatok
        AddHandler opravar.Priebeh, AddressOf ProgressPriebeh
        AddHandler opravar.Koniec, AddressOf ProgressKoniec

        If opravar.Spust(pTypOpravy, hlaska) Then
            ' On success, the result text for the chosen repair type is shown. On failure, the
            ' hlaska filled in by Spust is shown instead.
            Info.Oznam("Oprava variantov bola úspešná.", opravar.Vysledok(pTypOpravy))
        Else
            Info.Zakaz("Oprava variantov zlyhala!", hlaska)
        End If

        RemoveHandler opravar.Zaciatok, AddressOf ProgressZaciatok
        RemoveHandler opravar.Priebeh, AddressOf ProgressPriebeh
        RemoveHandler opravar.Koniec, AddressOf ProgressKoniec
    End Sub

    Private Sub ProgressZaciatok(pNadpis As String, pCelkom As Integer)
        ' The start event passes the total as text with position -1. The end event passes -3, and
        ' each progress event passes the current count.
        AplikaciaWin.AktualizujProgress(pNadpis, String.Empty, pCelkom.ToString(), -1, False, False)
    End Sub

    Private Sub ProgressKoniec()
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    Private Sub ProgressPriebeh(pText As String, pAktualny As Integer)
        AplikaciaWin.AktualizujProgress(pText, String.Empty, String.Empty, pAktualny, False, False)
    End Sub

    Private Sub BarButtonItemMultiKategorie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMultiKatEdit.ItemClick
        OtvorStromKategorii()
    End Sub

    Private Sub OtvorStromKategorii()
        ' Editing multi-categories requires FENREVEL_EditMultiKat. FilterPodlaStromuKategorii has
        ' no such check.
        If oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_EditMultiKat") = ePristup.Nepovoleny Then
            Info.Vystraha("Nemáte práva na editáciu multikategórií!")
            Exit Sub
        End If
        ' The category tree opens in record mode for the focused object. The filter variant below
        ' opens it in filter mode.
        Dim Dialog = New GridStromKarty(oAplikaciaWin, GetType(tKatalog), DirectCast(FocusedObject, IStromKategorii), Me, eRezimPaneluStromKat.Zaznam, FocusedObject.Oid, "")
        DirectCast(Dialog, bXtraForm).ShowDialogSun(Me)
    End Sub


    Private Sub FilterPodlaStromuKategorii()
        Dim Dialog = New GridStromKarty(oAplikaciaWin, GetType(tKatalog), DirectCast(FocusedObject, IStromKategorii), Me, eRezimPaneluStromKat.Filter, FocusedObject.Oid, "")
        DirectCast(Dialog, bXtraForm).ShowDialogSun(Me)
    End Sub

    Private Sub BarButtonItemMultiKatFilter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMultiKatFilter.ItemClick
        FilterPodlaStromuKategorii()
    End Sub

    Private Sub BarButtonItemZadatEAN_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZadatEAN.ItemClick
        ZadajEAN()
    End Sub

    Private Sub ZadajEAN()
        ' Without a focused record nothing happens. Otherwise the flag is set before starting the
        ' edit, so the override and PredEditFormCreate both pick EditEAN.
        If FocusedObject Is Nothing Then Exit Sub
        ZobrazitEditFormEAN = True

        EditForm = GetType(EditEAN)
        EditacnyFormularSpust(EditMod.Edit, False, 0)
    End Sub

    Public Overrides Sub EditacnyFormularSpust(EditMod As EditMod, kam As ucStyriEditTlacitka.eSmer, EditFormTyp As Type)
        EditForm = EditFormTyp
        ' The flag follows the type passed in: True only for EditEAN, so any other editor type
        ' clears it.
        ZobrazitEditFormEAN = EditFormTyp = GetType(EditEAN)
        MyBase.EditacnyFormularSpust(EditMod, kam, EditFormTyp)
    End Sub

    Public Overrides Sub EditacnyFormularSpust(EditMod As EditMod, Optional cisloKopie As Integer = 0)
        ' Re-applies EditForm from the flag, choosing either EditEAN or EditFormOriginal, before
        ' the base overload runs. The copy number passed to the base is always 0.
        If ZobrazitEditFormEAN Then
            EditForm = GetType(EditEAN)
        Else
            EditForm = EditFormOriginal
        End If
        MyBase.EditacnyFormularSpust(EditMod, 0)
    End Sub

    Private Sub BarButtonItemFilterEan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFilterEan.ItemClick
        FiltrujKartyPodlaEANu()
    End Sub

    ''' <summary>
    ''' Chooses the editor just before the edit form is built. The EAN flag is honoured once and
    ''' then cleared, so the next plain edit opens the card editor again. Otherwise variant records
    ''' get EditKatalogVariant, except when LorreRex is set. Records of other types, or no edit
    ''' object, get EditKatalogKarta.
    ''' </summary>
    Private Sub uPanelGridKatalog_PredEditFormCreate(EDP As ObneDor.Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate
        If ZobrazitEditFormEAN Then
            EditForm = GetType(EditEAN)
            ZobrazitEditFormEAN = False
        Else
            EditForm = GetType(EditKatalogKarta)
            If EDP.EditObject IsNot Nothing Then
                If DirectCast(EDP.EditObject, tKatalog).VariantTyp = tKatalog.eVariantTyp.[Variant] Then
                    If Not CType(ADE, AplikaciaDataEcosun).SpolocneAppData.LorreRex Then
                        EditForm = GetType(EditKatalogVariant)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick_3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZC.ItemClick
        ZmenCeny()
    End Sub

    Private Sub ZmenCeny()
        ' Opens the price-change dialog modally and disposes it afterwards. The grid is not
        ' refreshed.
        Dim ZCDialog = New FormZmenaCien(oAplikaciaWin, Me)
        ZCDialog.ShowDialog()
        ZCDialog.Dispose()
    End Sub

End Class

End Namespace
