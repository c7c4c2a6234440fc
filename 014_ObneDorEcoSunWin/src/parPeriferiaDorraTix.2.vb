' Page of per-computer settings that ties the AndroidDorraTix properties of NastaveniaPocitac to
' its editors. The Load handler builds warehouse and document-type collections from the Nastavenia
' unit of work, then binds each editor two-way to one settings property, with document types
' filtered by movement type through BindujPohyb. The export list check box is the exception:
' BindujCiselnikyZDB and BindujCiselnikyDoDB copy it by item index to and from eleven boolean
' properties. Buttons open a folder picker, a document-type grid and a settings-copy dialog, and
' the Kumulovat check box switches its dependent editor on and off.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.tNastaveniaEcoSunPocitac
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class parPeriferiaDorraTix
    Inherits _parEcoSun

#Region " Udalosti (Load, ...) "

    ''' <summary>
    ''' Each binding passes True for formatting, so values are converted between the editor and the
    ''' property type. Loaded is set only at the end, after every editor is wired.
    ''' </summary>
    Private Sub parPeriferiaDorraTix_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Warehouse list for the single order-warehouse lookup, which only needs Cislo and Nazov,
        ' sorted ascending by Cislo.
        Dim XPCollectionSklad As XPCollectionSun = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tSklad))
        XPCollectionSklad.DisplayableProperties = String.Format("{0};{1}", NameOf(tSklad.Cislo), NameOf(tSklad.Nazov))
        XPCollectionSklad.Sorting = New SortingCollection(New SortProperty(NameOf(tSklad.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Second warehouse list on the same unit of work for the multi-select editor, which also
        ' needs CisloNazov for display and Oid as the stored key, so it cannot share the first
        ' collection's displayable properties.
        Dim XPCollectionSklad1 As XPCollectionSun = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tSklad))
        XPCollectionSklad1.DisplayableProperties = String.Format("{0};{1};{2};{3}", NameOf(tSklad.Cislo), NameOf(tSklad.Nazov), NameOf(tSklad.CisloNazov), "Oid")
        XPCollectionSklad1.Sorting = New SortingCollection(New SortProperty(NameOf(tSklad.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending))

        '### GUI Prvky databazovych obektov
        BButtonEditAdresar.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixAdresar), True))

        ' The price combo is bound to the whole eAkaCenaTyp enum here, and the unused prices are
        ' removed from it further down by OdstranNepouzivaneCeny.
        BindImageComboBoxEditEnum(BImageComboBoxEditCena, GetType(eAkaCenaTyp), NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixCena), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditKluc, GetType(eKlucovePole), NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixKlucovePole), NastaveniaPocitac, False)

        BCheckEditAutomatika.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixAutomatika), True))
        BCheckEditAutomatikaExport.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixAutomatikaExport), True))
        ' The enabled state is read once from the stored value at load time and is not tied to the
        ' binding, so changing the check box later does not update it through this line.
        BCheckEditAutomatikaExport.Enabled = NastaveniaPocitac.AndroidDorraTixAutomatika

        BCheckEditKumulovat.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixKumulovat), True))
        BCheckEditKumulovatDalsieMJ.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixKumulovatDalsieMJ), True))
        ' Starts in step with the stored Kumulovat value; BCheckEditKumulovat_EditValueChanged
        ' keeps it in step afterwards.
        BCheckEditKumulovatDalsieMJ.Enabled = NastaveniaPocitac.AndroidDorraTixKumulovat

        BCheckEditKontrolaViacZariadeni.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixKontrolaViacZariadeni), True))
        BCheckEditDokladyExportNeskladove.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixDokladyExportNeskladove), True))
        BCheckEditZoznamyAktualizovatSklad.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixZoznamyAktualizovatSklad), True))

        ' Runs after the enum binding, so it trims items from a combo that is already filled and
        ' bound.
        OdstranNepouzivaneCeny(BImageComboBoxEditCena)

        ' The editor stores warehouse Oid values and shows CisloNazov, so the bound
        ' AndroidDorraTixSklady value holds Oids, not warehouse numbers.
        BCheckedComboBoxEditSklady.Properties.DataSource = XPCollectionSklad1
        BCheckedComboBoxEditSklady.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditSklady.Properties.DisplayMember = NameOf(tSklad.CisloNazov)
        BCheckedComboBoxEditSklady.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixSklady), True))
        ' Re-reads the bound value after DataSource, ValueMember and the binding are all set, so
        ' the checked items and text match the stored Oids.
        BCheckedComboBoxEditSklady.RefreshEditValue()

        ' The two card fields VP1 and VP2 use the same eAndroidDorratixVolitelnePoleKarty enum, so
        ' both combos offer identical choices.
        BindImageComboBoxEditEnum(BImageComboBoxEditKartyVP1, GetType(eAndroidDorratixVolitelnePoleKarty), NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixVP1Karty), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditKartyVP2, GetType(eAndroidDorratixVolitelnePoleKarty), NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixVP2Karty), NastaveniaPocitac, False)

        ' The export list has no data binding, so its check states are copied from the settings
        ' once here.
        BindujCiselnikyZDB()
        ' Each document kind repeats one pattern: a document-type lookup filtered by its eTpoh (VE
        ' here), an optional Fa check box, then VPH1–VPH2 from the header enum and VPP1–VPP3 from
        ' the item enum.
        BindujPohyb(BLookUpEditVydajTypDokladu, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypVydaj), eTpoh.VE)
        BCheckEditVydajTypDokladuFa.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypVydajFa), True))

        BindImageComboBoxEditEnum(BImageComboBoxEditVydajVPH1, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH1Vydaj), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVydajVPH2, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH2Vydaj), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVydajVPP1, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP1Vydaj), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVydajVPP2, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP2Vydaj), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVydajVPP3, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP3Vydaj), NastaveniaPocitac, False)

        BindujPohyb(BLookUpEditPrijemTypDokladu, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypPrijem), eTpoh.PE)
        BCheckEditPrijemTypDokladuFa.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypPrijemFa), True))

        BindImageComboBoxEditEnum(BImageComboBoxEditPrijemVPH1, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH1Prijem), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrijemVPH2, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH2Prijem), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrijemVPP1, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP1Prijem), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrijemVPP2, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP2Prijem), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrijemVPP3, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP3Prijem), NastaveniaPocitac, False)

        ' The order section uses eTpoh.OD_PFV and adds its own warehouse lookup below. The Prev
        ' and Inv sections after it have no Fa check box.
        BindujPohyb(BLookUpEditObjTypDokladu, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypObjD), eTpoh.OD_PFV)
        BCheckEditObjTypDokladuPFa.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypObjDPFa), True))

        ' Display and value are both Cislo, so AndroidDorraTixSkladObjD stores the warehouse
        ' number, not its Oid.
        BLookUpEditObjSklad.Properties.DisplayMember = NameOf(tSklad.Cislo)
        BLookUpEditObjSklad.Properties.ValueMember = NameOf(tSklad.Cislo)
        ' OnPropertyChanged writes the setting as soon as the selection changes, not when the
        ' editor loses focus or validates. The binding is added before DataSource is assigned, the
        ' same order BindujPohyb uses.
        BLookUpEditObjSklad.DataBindings.Add("EditValue", NastaveniaPocitac, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixSkladObjD), True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditObjSklad.Properties.DataSource = XPCollectionSklad

        BindImageComboBoxEditEnum(BImageComboBoxEditObjVPH1, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH1ObjD), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditObjVPH2, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH2ObjD), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditObjVPP1, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP1ObjD), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditObjVPP2, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP2ObjD), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditObjVPP3, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP3ObjD), NastaveniaPocitac, False)

        BindujPohyb(BLookUpEditPrevTypDokladu, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypPrev), eTpoh.VI)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrevVPH1, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH1Prev), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrevVPH2, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH2Prev), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrevVPP1, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP1Prev), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrevVPP2, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP2Prev), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPrevVPP3, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP3Prev), NastaveniaPocitac, False)

        BindujPohyb(BLookUpEditInvTypDokladu, NameOf(tNastaveniaEcoSunPocitac.AndroidDorraTixTypInv), eTpoh.Inv)
        BindImageComboBoxEditEnum(BImageComboBoxEditInvVPH1, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH1Inv), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditInvVPH2, GetType(eAndroidDorratixVolitelnePoleHlavicka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPH2Inv), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditInvVPP1, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP1Inv), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditInvVPP2, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP2Inv), NastaveniaPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditInvVPP3, GetType(eAndroidDorratixVolitelnePolePolozka), NameOf(tNastaveniaEcoSunPocitac.AndroidDorratixVPP3Inv), NastaveniaPocitac, False)

        '### GUI Prvky databazovych obektov - koniec

        OznacGlobalnePrvky(BLayoutControl1)

        ' Set last, after every binding and the OznacGlobalnePrvky call have run.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Items 0–10 of the checked combo map by position to eleven boolean settings. The combo's
    ''' items must keep this order, and BindujCiselnikyDoDB must use the same indices, or a flag
    ''' lands on the wrong list. For example, AndroidDorraTixSarze = True sets item 3 to Checked.
    ''' </summary>
    Private Sub BindujCiselnikyZDB()
        BCheckedComboBoxEditExportCiselniky.Properties.Items(0).CheckState = If(NastaveniaPocitac.AndroidDorraTixOdberatelia, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(1).CheckState = If(NastaveniaPocitac.AndroidDorraTixDodavatelia, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(2).CheckState = If(NastaveniaPocitac.AndroidDorraTixZakaznickeKarty, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(3).CheckState = If(NastaveniaPocitac.AndroidDorraTixSarze, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(4).CheckState = If(NastaveniaPocitac.AndroidDorraTixUzivatelia, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(5).CheckState = If(NastaveniaPocitac.AndroidDorraTixObchodnePripady, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(6).CheckState = If(NastaveniaPocitac.AndroidDorraTixProjekty, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(7).CheckState = If(NastaveniaPocitac.AndroidDorraTixServisnePripady, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(8).CheckState = If(NastaveniaPocitac.AndroidDorraTixZakazky, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(9).CheckState = If(NastaveniaPocitac.AndroidDorraTixReklamacie, CheckState.Checked, CheckState.Unchecked)
        BCheckedComboBoxEditExportCiselniky.Properties.Items(10).CheckState = If(NastaveniaPocitac.AndroidDorraTixSchvalovaciePripady, CheckState.Checked, CheckState.Unchecked)
    End Sub

    ''' <summary>
    ''' Reverse of BindujCiselnikyZDB with the same index order. A property becomes True only when
    ''' its item is exactly Checked, so Unchecked and Indeterminate both give False: item 3
    ''' Indeterminate writes AndroidDorraTixSarze = False.
    ''' </summary>
    Private Sub BindujCiselnikyDoDB()
        NastaveniaPocitac.AndroidDorraTixOdberatelia = BCheckedComboBoxEditExportCiselniky.Properties.Items(0).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixDodavatelia = BCheckedComboBoxEditExportCiselniky.Properties.Items(1).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixZakaznickeKarty = BCheckedComboBoxEditExportCiselniky.Properties.Items(2).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixSarze = BCheckedComboBoxEditExportCiselniky.Properties.Items(3).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixUzivatelia = BCheckedComboBoxEditExportCiselniky.Properties.Items(4).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixObchodnePripady = BCheckedComboBoxEditExportCiselniky.Properties.Items(5).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixProjekty = BCheckedComboBoxEditExportCiselniky.Properties.Items(6).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixServisnePripady = BCheckedComboBoxEditExportCiselniky.Properties.Items(7).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixZakazky = BCheckedComboBoxEditExportCiselniky.Properties.Items(8).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixReklamacie = BCheckedComboBoxEditExportCiselniky.Properties.Items(9).CheckState = CheckState.Checked
        NastaveniaPocitac.AndroidDorraTixSchvalovaciePripady = BCheckedComboBoxEditExportCiselniky.Properties.Items(10).CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' Wires one document-type lookup: it loads only the types of pTpoh and binds the chosen Kod to
    ''' the settings property named by pPole. Each call builds its own collection, so the five
    ''' sections never share a list.
    ''' </summary>
    Private Sub BindujPohyb(ByVal pLookUp As bLookUpEdit, ByVal pPole As String, ByVal pTpoh As eTpoh)
        ' The ? placeholder takes pTpoh. A type counts as valid when Neplatny is False or has no
        ' value, so rows with a null flag still appear.
        Dim XPCollectionTypDokladu As New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tDokladTyp), CriteriaOperator.Parse("(TypPohybu.Tpoh = ?) And ((Neplatny = False) Or (IsNull(Neplatny)))", pTpoh))
        ' Rows are ordered by the Kod of the related TypPohybu, not by the document type's own
        ' Kod.
        XPCollectionTypDokladu.Sorting = New SortingCollection(New SortProperty("TypPohybu.Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        XPCollectionTypDokladu.DisplayableProperties = "Kod;Nazov"

        ' Display and value are both Kod, so the settings property holds the document-type code
        ' string.
        pLookUp.Properties.DisplayMember = "Kod"
        pLookUp.Properties.ValueMember = "Kod"

        ' OnPropertyChanged pushes the chosen code into NastaveniaPocitac immediately. The binding
        ' is added before the DataSource is set.
        pLookUp.DataBindings.Add("EditValue", NastaveniaPocitac, pPole, True, DataSourceUpdateMode.OnPropertyChanged)
        pLookUp.Properties.DataSource = XPCollectionTypDokladu
    End Sub

#End Region

#Region " Udalosti GUI (Click, ValueChange...) "

    ''' <summary>
    ''' A folder picker whose starting folder is whatever the address editor currently shows.
    ''' Cancelling leaves the setting unchanged.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim dialog As New FolderBrowserDialog()
        dialog.RootFolder = Environment.SpecialFolder.MyComputer
        dialog.ShowNewFolderButton = True
        dialog.Description = My.Resources.NastaveniaparPeriferiaMettlerToledobPlusCestaPreAdresarSynchronizacie
        dialog.SelectedPath = BButtonEditAdresar.Text

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' BeginInvoke queues ZmenaAdresar with the chosen path on the UI thread's message
            ' loop, so it runs after this ButtonClick handler has returned rather than inside it.
            BeginInvoke(New DelZmenaAdresar(AddressOf ZmenaAdresar), {dialog.SelectedPath})
        End If
    End Sub

    ''' <summary>
    ''' Trims the price-type combo. Each of Cena_1 to Cena_8 is removed when the matching global
    ''' CharakterCeny is Nepoužívať. For example, if only CharakterCeny3 is Nepoužívať, Cena_3
    ''' disappears and the other seven stay.
    ''' </summary>
    Private Sub OdstranNepouzivaneCeny(ByVal pPrvok As bImageComboBoxEdit)

        If NastaveniaOasisGlobal.CharakterCeny1 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_1)
        If NastaveniaOasisGlobal.CharakterCeny2 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_2)
        If NastaveniaOasisGlobal.CharakterCeny3 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_3)
        If NastaveniaOasisGlobal.CharakterCeny4 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_4)
        If NastaveniaOasisGlobal.CharakterCeny5 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_5)
        If NastaveniaOasisGlobal.CharakterCeny6 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_6)
        If NastaveniaOasisGlobal.CharakterCeny7 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_7)
        If NastaveniaOasisGlobal.CharakterCeny8 = eCharakterCeny.Nepoužívať Then pPrvok.OdstranItem(eAkaCenaTyp.Cena_8)
        ' These four price types are removed in every case, whatever the global price settings
        ' say.
        pPrvok.OdstranItem(eAkaCenaTyp.Nákupná)
        pPrvok.OdstranItem(eAkaCenaTyp.NákupnáON)
        pPrvok.OdstranItem(eAkaCenaTyp.Skladová)
        pPrvok.OdstranItem(eAkaCenaTyp.Kalkulačná)
    End Sub

    ''' <summary>
    ''' Opens the document-type grid modally; this page waits until it closes.
    ''' </summary>
    Private Sub BSimpleButtonTypyDokladov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTypyDokladov.Click
        Dim GridDorraTixTypDokladu As GridDorraTixTypDokladu = New GridDorraTixTypDokladu(ParentFormEcoSun.AplikaciaWinEcoSun)
        GridDorraTixTypDokladu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hands the current NastaveniaPocitac to the copy dialog and waits for it to close.
    ''' </summary>
    Private Sub BSimpleButtonNastaveniaKopia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNastaveniaKopia.Click
        Dim KopirovanieNastaveniaEcoSun As KopirovanieNastaveniaEcoSunPocitac = New KopirovanieNastaveniaEcoSunPocitac(ParentFormEcoSun.AplikaciaWinEcoSun, NastaveniaPocitac)
        KopirovanieNastaveniaEcoSun.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps the DalsieMJ check box usable only while Kumulovat is checked, matching the state set
    ''' in the Load handler.
    ''' </summary>
    Private Sub BCheckEditKumulovat_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKumulovat.EditValueChanged
        BCheckEditKumulovatDalsieMJ.Enabled = BCheckEditKumulovat.Checked
    End Sub
#End Region

End Class
