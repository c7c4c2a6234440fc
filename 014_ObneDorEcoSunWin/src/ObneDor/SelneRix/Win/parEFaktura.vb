' Settings panel for electronic invoicing. On load it binds check, text, spin and time editors to
' properties of the shared settings object NastaveniaOasisGlobal, first replacing non-positive
' intervals and an unset send time with defaults. It also manages an approval-type lookup whose
' layout item is shown only while the approval module is on and ZakazaneSpolocne is False. It puts
' back layout items that a loaded or upgraded layout leaves out. Layout events set flags that
' pause approval updates, and NaplanujObnovuSchvalovania queues one deferred pass that clears
' those flags and restores both the approval item and the demo-credentials button.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class parEFaktura
    Inherits _parSelneRix


    ''' <summary>
    ''' Skipped in the designer. Every binding passes True for formatting so values are converted
    ''' between the editor and the property type, and uses the default update mode unless stated
    ''' otherwise.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode = True Then Exit Sub

        BCheckEditEfaktura.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "Efaktura", True))
        BCheckEditEFakturyOdosielat.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturyOdosielat", True))
        BCheckEditEFakturyPrijimat.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturyPrijimat", True))
        BTextEditNotifikacneMaily.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaNotifikacneMaily", True))
        ' The default is written into the settings object itself before binding, so a stored 0 or
        ' -5 becomes 60 and the spin editor never starts at a non-positive value.
        If (NastaveniaOasisGlobal.eFakturaNotifikaciaIntervalMinut <= 0) Then
            NastaveniaOasisGlobal.eFakturaNotifikaciaIntervalMinut = 60
        End If
        BSpinEditNotifikaciaIntervalMinut.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaNotifikaciaIntervalMinut", True))

        BCheckEditAutoPrijimatEFaktury.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoPrijimat", True))
        BCheckEditAutoImportovatEFaktury.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoImportovat", True))
        InicializujLookupyAutomatickehoImportu()
        ' Exits early while ParentFormEcoSun is Nothing, so Showujem calls it again.
        InicializujSchvalovanie()
        BCheckEditAutoImportZakladatKarty.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoImportZakladatKarty", True))
        BCheckEditAutoImportNazovPolozkyPodlaXml.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoImportNazovPolozkyPodlaXml", True))
        BCheckEditAutoImportKartyHladatPodlaCislaKartyPartnera.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoImportKartyHladatPodlaCislaKartyPartnera", True))
        If (NastaveniaOasisGlobal.eFakturaAutoPrijatieImportIntervalMinut <= 0) Then
            NastaveniaOasisGlobal.eFakturaAutoPrijatieImportIntervalMinut = 30
        End If
        BSpinEditAutoPrijatieImportIntervalMinut.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoPrijatieImportIntervalMinut", True))

        BCheckEditAutoOdosielanieFaktury.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielanieFaktury", True))
        BCheckEditAutoOdosielaniePreddavkoveFaktury.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielaniePreddavkoveFaktury", True))
        If (NastaveniaOasisGlobal.eFakturaAutoOdosielaniePocetDni <= 0) Then
            NastaveniaOasisGlobal.eFakturaAutoOdosielaniePocetDni = 2
        End If
        BSpinEditAutoOdosielaniePocetDni.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielaniePocetDni", True))
        ' Forced on and left unbound, so this check box is neither loaded from nor saved to the
        ' settings.
        BCheckEditAutoOdosielaniePrepisatDatumVystavenia.Checked = True
        BCheckEditAutoOdosielaniePosunutSplatnost.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielaniePosunutSplatnost", True))
        BCheckEditAutoOdosielaniePrilohyDokladu.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielaniePrilohyDokladu", True))
        BCheckEditAutoOdosielanieCisloKarty.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielanieCisloKarty", True))
        ' In VB, = Nothing compares a Date with its default value, so an unset time becomes today
        ' plus 20 hours, i.e. 20:00.
        If NastaveniaOasisGlobal.eFakturaAutoOdosielanieCas = Nothing Then NastaveniaOasisGlobal.eFakturaAutoOdosielanieCas = Date.Today.AddHours(20)
        BTimeEditAutoOdosielanieCas.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaAutoOdosielanieCas", True))

        BCheckEditDemoTestovaciRezim.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaDemo", True))
        BTextEditDemoUcet.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaDemoClientID", True))
        BTextEditDemoUcetPass.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaDemoClientSecret", True))
        ' Snapshot taken at load, before any edit, of the client ID and secret as shown, with
        ' Nothing turned into an empty string.
        ZobrazeneDemoPoverenia = (If(NastaveniaOasisGlobal.eFakturaDemoClientID, String.Empty), If(NastaveniaOasisGlobal.eFakturaDemoClientSecret, String.Empty))
        ' OnPropertyChanged pushes the value to the settings as soon as the check changes, not on
        ' validation.
        BCheckEditDemoIbaOdosielanie.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "eFakturaDemoIbaOdosielanie", True, DataSourceUpdateMode.OnPropertyChanged))
        Dim MaRegistraciu = Not (LHostingDemoProtokol.KlucZUlozenejHodnoty(NastaveniaOasisGlobal.eFakturaDemoClientSecret) Is Nothing)
        ' Read-only when a key is found for the stored secret or the ID and secret pass
        ' MaUplnePoverenia. This is computed once at load and not re-evaluated when those fields
        ' are edited.
        BCheckEditDemoIbaOdosielanie.ReadOnly = MaRegistraciu OrElse eFakturaDemoRegistracia.MaUplnePoverenia(NastaveniaOasisGlobal.eFakturaDemoClientID, NastaveniaOasisGlobal.eFakturaDemoClientSecret)

        ' The three items for creating scheduled tasks are visible only when the helper reports
        ' that the executable is on local fixed drive C.
        Dim JeNaLokal = Fw.Base.TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(System.Windows.Forms.Application.ExecutablePath, "C")
        layVytvoritUlohuUpozornenia.Visibility = If(JeNaLokal, LayoutVisibility.Always, LayoutVisibility.Never)
        layVytvoritUlohuPrijatiaAImportu.Visibility = If(JeNaLokal, LayoutVisibility.Always, LayoutVisibility.Never)
        layVytvoritUlohuOdosielania.Visibility = If(JeNaLokal, LayoutVisibility.Always, LayoutVisibility.Never)
        AktualizujDostupnostImportnychNastaveni()

        ' Turns an empty-space item into an HTML link caption. With a non-empty link, a click
        ' opens it through Process.Start and the tooltip shows a shortened address. With an empty
        ' link the caption points to "#" and gets no click handler, so the caller must attach one.
        Dim NacitajOdkaz = Sub(item As Fw.Win.bEmptySpaceItem, caption As String, link As String)
                               Dim l = link
                               With item
                                   .TextAlignMode = TextAlignModeItem.CustomSize
                                   .AllowHtmlStringInCaption = True
                                   .CustomizationFormText = caption
                                   .TextVisible = True
                                   If l.IsNotEmpty Then
                                       .Text = $"<href={l}>{caption}</href>"
                                       .OptionsToolTip.ToolTip = l.Replace("https://", "").Replace("www.", "").Replace("%C3%BA", "ú").Replace("%C3%A1", "á").Replace("%20", " ")
                                       AddHandler .Click, Sub(sender1, e1) System.Diagnostics.Process.Start(l)
                                   Else
                                       .Text = $"<href=#>{caption}</href>"
                                   End If
                               End With
                           End Sub

        With NacitajOdkaz
            .Invoke(BEmptySpaceItemLinkPrezentacia, My.Resources.NastaveniaparEFakturaPrezentacia, "https://www.softver-vyrobca.example/dokumenty/eFakt%C3%BAra/eFakt%C3%BAra%20v%20programe%20prezent%C3%A1cia.pdf")
            .Invoke(BEmptySpaceItemLinkWebinar, My.Resources.NastaveniaparEFakturaWebinarZaznam, "https://softver-vyrobca.example/zaznamy-z-webinarov-a-skoleni/")
            .Invoke(BEmptySpaceItemLinkDokumentacia, My.Resources.NastaveniaparEFakturaDokumentacia, "https://www.softver-vyrobca.example/dokumenty/eFakt%C3%BAra/eFakt%C3%BAra%20dokument%C3%A1cia.docx")
            .Invoke(BEmptySpaceItemCennik, "Cenník", "https://softver-vyrobca.example/cennik-balikov-efaktury/")
            .Invoke(BEmptySpaceItemFaQ, "Otázky a odpovede", "https://softver-vyrobca.example/otazky-a-odpovede/")
            .Invoke(BEmptySpaceItemSkontrolujCiSomRegistrovany, "Som zaregistrovaný?", "https://www.softver-vyrobca.example/dokumenty/eFakt%C3%BAra/registr%C3%A1cia%20v%20peppol%20sieti%20overenie.html")
            .Invoke(BEmptySpaceItemZaregistrujeteMaPrveho, "Zaregistrujete ma 1.1.2027 do ostrej siete?", "")
        End With
        ' This item was given an empty link above, so its click is wired here instead of to
        ' Process.Start.
        AddHandler BEmptySpaceItemZaregistrujeteMaPrveho.Click, Sub() SkontrolujCiMaPrvehoZaregistrujete()

        ' Zoznam všetkých global prvkov
        OznacGlobalnePrvky(BLayoutControlMain)

    End Sub

    ''' <summary>
    ''' Repeats the approval setup on show, because during load the parent form may not be set yet
    ''' and InicializujSchvalovanie exits early.
    ''' </summary>
    Public Overrides Sub Showujem()
        MyBase.Showujem()
        If Fw.Base.Systemove.IsDesignMode = False Then
            InicializujSchvalovanie()
        End If
    End Sub

    ''' <summary>
    ''' Exits in the designer, without a parent form, or while a layout restore is pending. The
    ''' first full call takes NastaveniaGlobal and subscribes to its Changed event. The
    ''' existing-field check keeps that subscription to one.
    ''' </summary>
    Private Sub InicializujSchvalovanie()
        If Fw.Base.Systemove.IsDesignMode = True OrElse ParentFormEcoSun Is Nothing OrElse ObnovujemLayoutSchvalovania = True Then
            Exit Sub
        End If
        If SchvalovanieNastavenia Is Nothing Then
            SchvalovanieNastavenia = NastaveniaGlobal
            ' The cast to the XPO base object exposes the Changed event that triggers the re-check
            ' when ProModulySchvalovanie changes.
            AddHandler CType(SchvalovanieNastavenia, DevExpress.Xpo.XPBaseObject).Changed, AddressOf SchvalovanieNastavenia_Changed
        End If
        AktualizujViditelnostSchvalovania()
        ' The lookup is bound only once, detected by the absence of an EditValue binding, so
        ' repeated calls do not add duplicate bindings. Its collection lists tWfsTyp rows for the
        ' incoming eFaktúryDošlé agenda in the settings' unit of work.
        If SchvalovanieNastavenia.ProModulySchvalovanie = True AndAlso ZakazaneSpolocne = False AndAlso BLookUpEditTypSchvalovania.DataBindings("EditValue") Is Nothing Then
            Dim xpcTyp = New Fw.Data.XPCollectionSun(NastaveniaOasisGlobal.Uow,
                                                     GetType(tWfsTyp),
                                                     DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tWfsTyp.Agenda)), eWfsAgenda.eFaktúryDošlé))
            Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypSchvalovania, NameOf(tWfsTyp.Nazov), xpcTyp, "eFakturaTypSchvalovania!", {NameOf(tWfsTyp.Nazov)}, NastaveniaOasisGlobal)
        End If
    End Sub

    ''' <summary>
    ''' AktualizujemSchvalovanie guards against re-entry, since changing layout items raises
    ''' LayoutUpdate, which calls back here. Finally clears the flag even if a layout call throws.
    ''' </summary>
    Private Sub AktualizujViditelnostSchvalovania()
        If SchvalovanieNastavenia Is Nothing OrElse AktualizujemSchvalovanie = True OrElse ObnovujemLayoutSchvalovania = True Then
            Exit Sub
        End If
        AktualizujemSchvalovanie = True
        Try
            Dim JeVidieť = SchvalovanieNastavenia.ProModulySchvalovanie AndAlso ZakazaneSpolocne = False
            ' An item with no parent is outside the layout tree. It is restored below
            ' BLayoutControlItem2 when that item is placed, otherwise at the root group.
            If JeVidieť AndAlso (layTypSchvalovania.Parent Is Nothing) Then
                If layTypSchvalovania.Owner Is Nothing Then layTypSchvalovania.Owner = BLayoutControlMain
                layTypSchvalovania.Control = BLookUpEditTypSchvalovania
                If BLayoutControlItem2.Parent IsNot Nothing Then
                    layTypSchvalovania.RestoreFromCustomization(BLayoutControlItem2, InsertType.Bottom)
                Else
                    layTypSchvalovania.RestoreFromCustomization(BLayoutControlMain.Root)
                End If
            End If
            Dim Viditelnost = If(JeVidieť, LayoutVisibility.Always, LayoutVisibility.Never)
            ' Assigned only on change so an unchanged state does not trigger another layout
            ' update.
            If layTypSchvalovania.Visibility <> Viditelnost Then layTypSchvalovania.Visibility = Viditelnost
            If JeVidieť AndAlso BEmptySpaceItemTypSchvalovania.Parent Is Nothing Then
                ' The spacer goes directly above the approval item in the same group. The
                ' null-conditional call skips it when the parent is not a group.
                Dim group = TryCast(layTypSchvalovania.Parent, LayoutControlGroup)
                group?.AddItem(BEmptySpaceItemTypSchvalovania, layTypSchvalovania, InsertType.Top)
            End If
            If BEmptySpaceItemTypSchvalovania.Visibility <> Viditelnost Then BEmptySpaceItemTypSchvalovania.Visibility = Viditelnost
            ' Editable only while visible and the panel is not in read-only mode.
            BLookUpEditTypSchvalovania.Enabled = JeVidieť AndAlso ReadOnlyMod = False
        Finally
            AktualizujemSchvalovanie = False
        End Try
    End Sub

    Private Sub SchvalovanieNastavenia_Changed(sender As Object, e As DevExpress.Xpo.ObjectChangeEventArgs)
        ' Only a change to ProModulySchvalovanie re-runs the setup. Other property changes are
        ' ignored.
        If e.PropertyName = NameOf(SchvalovanieNastavenia.ProModulySchvalovanie) Then
            InicializujSchvalovanie()
        End If
    End Sub

    Private Sub BLayoutControlMain_BeforeLoadLayout(sender As Object, e As EventArgs) Handles BLayoutControlMain.BeforeLoadLayout
        ' Starts each load with the button flag off. With approval settings present, it pauses
        ' approval updates until the deferred pass runs after the layout has loaded.
        ObnovitDemoTlacidloPoLayoutu = False
        If SchvalovanieNastavenia Is Nothing Then Exit Sub
        ObnovujemLayoutSchvalovania = True
        NaplanujObnovuSchvalovania()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Acts only when the upgrade would newly hide the demo-credentials button item. It marks
        ' that item for restoration and schedules the same deferred pass.
        If e.NewHiddenItems Is Nothing OrElse Not e.NewHiddenItems.Contains(layDemoNacitatPoverenia) Then
            Exit Sub
        End If
        ObnovitDemoTlacidloPoLayoutu = True
        ObnovujemLayoutSchvalovania = True
        NaplanujObnovuSchvalovania()
    End Sub

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' If a request arrived before the window handle existed, NaplanujObnovuSchvalovania could
        ' not queue it. The still-set flag lets it be queued now.
        If ObnovujemLayoutSchvalovania = True Then NaplanujObnovuSchvalovania()
    End Sub

    Private Sub NaplanujObnovuSchvalovania()
        ' BeginInvoke needs a handle. ObnovaSchvalovaniaNaplanovana allows only one queued pass at
        ' a time.
        If IsDisposed = True OrElse IsHandleCreated = False OrElse ObnovaSchvalovaniaNaplanovana = True Then
            Exit Sub
        End If
        ObnovaSchvalovaniaNaplanovana = True
        Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(
                       Sub()
                           If IsDisposed = True Then Exit Sub
                           ObnovaSchvalovaniaNaplanovana = False
                           ' Cleared before InicializujSchvalovanie, which would otherwise exit
                           ' immediately while the flag is True.
                           ObnovujemLayoutSchvalovania = False
                           InicializujSchvalovanie()
                           ObnovTlacidloNacitaniaDemoPovereni()
                       End Sub))
    End Sub

    Private Sub ObnovTlacidloNacitaniaDemoPovereni()
        ' Runs at most once per request, and does nothing if the button item is already in the
        ' layout tree.
        If ObnovitDemoTlacidloPoLayoutu = False Then Exit Sub
        ObnovitDemoTlacidloPoLayoutu = False
        If layDemoNacitatPoverenia.Parent IsNot Nothing Then Exit Sub
        If layDemoNacitatPoverenia.Owner Is Nothing Then layDemoNacitatPoverenia.Owner = BLayoutControlMain
        layDemoNacitatPoverenia.Control = btnDemoNacitatPoverenia
        ' Copies size limits from BLayoutControlItem5 so the restored button matches it.
        layDemoNacitatPoverenia.MaxSize = BLayoutControlItem5.MaxSize
        layDemoNacitatPoverenia.MinSize = BLayoutControlItem5.MinSize
        layDemoNacitatPoverenia.SizeConstraintsType = BLayoutControlItem5.SizeConstraintsType
        ' Reloads three captions from the form's own resources, replacing whatever text the loaded
        ' layout set.
        Dim docasnyResurcovyCitac = New ComponentModel.ComponentResourceManager(GetType(parEFaktura))
        layDemoUcet.Text = docasnyResurcovyCitac.GetString("layDemoUcet.Text")
        BEmptySpaceItem5.Text = docasnyResurcovyCitac.GetString("BEmptySpaceItem5.Text")
        BEmptySpaceItem22.Text = docasnyResurcovyCitac.GetString("BEmptySpaceItem22.Text")
        ' Places the button above BLayoutControlItem5 when that item is placed, otherwise at the
        ' root group.
        If BLayoutControlItem5.Parent IsNot Nothing Then
            layDemoNacitatPoverenia.RestoreFromCustomization(BLayoutControlItem5, InsertType.Top)
        Else
            layDemoNacitatPoverenia.RestoreFromCustomization(BLayoutControlMain.Root)
        End If
    End Sub

    Private Sub BLayoutControlMain_LayoutUpdate(sender As Object, e As EventArgs) Handles BLayoutControlMain.LayoutUpdate
        ' Re-evaluates approval visibility after any layout change. The re-entry guard stops the
        ' updates it causes from looping.
        AktualizujViditelnostSchvalovania()
    End Sub



End Class
End Namespace
