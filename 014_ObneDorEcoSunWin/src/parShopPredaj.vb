' Builds a settings page for shop sales by binding its check boxes, number editors, enum combo
' boxes and lookups to three settings objects: NastaveniaShopUzivatel, NastaveniaShopGlobal and
' NastaveniaShopPocitac. All binding and setup happens once, in the Load handler. After that, the
' event handlers keep dependent controls in step. Each "outside EAN" check box is enabled only
' while its parent prompt is checked. Checking the price prompt turns off and locks the option for
' changing the price on storno. Validation always passes, so the bound settings objects hold
' whatever the controls write to them.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class parShopPredaj

    ''' <summary>
    ''' Hands the parameter object to the base page before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds no checks of its own; the page is always accepted.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Every binding is added here rather than in the constructor, so a control is wired to its
    ''' settings object only once the page loads.
    ''' </summary>
    Private Sub parShopPredaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BCheckEditVyziadatMnozstvo.DataBindings.Add(New Binding("EditValue", NastaveniaShopUzivatel, "VyziadaneMnozstvo", True))
        BCheckEditVyziadatMnozstvoMimoEAN.DataBindings.Add(New Binding("EditValue", NastaveniaShopUzivatel, "VyziadaneMnozstvoMimoEAN", True))
        BCheckEditVyziadatCenu.DataBindings.Add(New Binding("EditValue", NastaveniaShopUzivatel, "VyziadanaCena", True))
        BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.DataBindings.Add(New Binding("EditValue", NastaveniaShopUzivatel, "PovolitZmenuCenyPriStorne", True))
        BCheckEditVyziadatCenuMimoEAN.DataBindings.Add(New Binding("EditValue", NastaveniaShopUzivatel, "VyziadanaCenaMimoEAN", True))
        BCheckEditKumulovatPolozky.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "KumulovatKusy", True))
        BindImageComboBoxEditEnum(BImageComboBoxEditPredajnaCena, GetType(eAkaCenaTyp), "VydavatZaCenu", NastaveniaShopPocitac, False)
        ' The selling-price combo stays editable only when the current user's right for the named
        ' access key is exactly Povolit; any other result makes it read-only.
        BImageComboBoxEditPredajnaCena.ReadOnly = Not ADE.AktualnyUzivatel.Pristup("FENREVEL_ZmenitNazovPolozkyNaDokladochVE") = ePristup.Povolit

        BindImageComboBoxEditEnum(BImageComboBoxEditTlacit, GetType(tNastaveniaShopGlobal.eTlacPolozky), "TlacPolozky", NastaveniaShopGlobal, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditRiadkyOddelovac, GetType(tNastaveniaShopGlobal.eTlacPolozkyOddelovac), "TlacPolozkyOddelovac", NastaveniaShopGlobal, False)
        BCalcEditLimitMnozstvo.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "LimitMnozstvo", True))
        BCalcEditLimitCena.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "LimitCena", True))
        BCheckEditVypnutVydat.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "VypnutZaplatitVydat", True))
        BCheckEditStorno.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "VypnutTlacStornoPolozky", True))
        BindImageComboBoxEditEnum(BImageComboBoxEditPredajNadOkamStav, GetType(tNastaveniaShopGlobal.ePredajNadStav), "PredajNadOkamStav", NastaveniaShopGlobal, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditPredajNadDisponStav, GetType(tNastaveniaShopGlobal.ePredajNadStav), "PredajNadDisponStav", NastaveniaShopGlobal, False)
        BCheckEditTlacitNazov2.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "TlacNazov2", True))
        BCheckEditTlacitNazov3.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "TlacNazov3", True))
        BCheckEditTlacitKatalogoveCislo.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "TlacKatalogoveCislo", True))
        BCheckEditOtvoreneStoly.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "OtvoreneStoly", True))
        BCheckEditVyzadovatIdentifikator.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "OtvoreneStolyIdentifikator", True))
        BCheckEditZadavatCelkovuHodnotuPolozky.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZadavatCelkovuHodnotuPolozky", True))
        BindImageComboBoxEditEnum(BImageComboBoxEditDoklad202, GetType(tNastaveniaShopPocitac.ePoUlozeni202), "PoUlozeni202", NastaveniaShopPocitac, False)
        BindImageComboBoxEditEnum(BImageComboBoxEditVyzadovatPredavaca, GetType(tNastaveniaShopPocitac.eVyziadatPredavaca), "VyziadatPredavaca", NastaveniaShopPocitac, False)
        BCheckEditFenrevelDisplay.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "FenrevelDisplay", True))

        BindImageComboBoxEditEnum(BImageComboBoxEditCenaDesatiny, GetType(eZaokruhlenie), "ZaokruhlenieCena", NastaveniaShopGlobal, False)
        ' Removes these rounding modes from the price list, including one given only by its
        ' numeric value, so just the remaining eZaokruhlenie values can be chosen for price
        ' rounding.
        BImageComboBoxEditCenaDesatiny.OdstranItem(eZaokruhlenie.Nic, eZaokruhlenie.NaDesatiny, eZaokruhlenie.NaDesatinyNahor, CType(705, eZaokruhlenie), eZaokruhlenie.NaCele, eZaokruhlenie.NaPäty, eZaokruhlenie.NaSoty, eZaokruhlenie.Normalne)
        BindImageComboBoxEditEnum(BImageComboBoxEditMnozstvoDesatiny, GetType(eZaokruhlenie), "ZaokruhlenieMnozstvo", NastaveniaShopGlobal, False)
        ' Applies the same set of removals to quantity rounding, so both combos offer identical
        ' choices.
        BImageComboBoxEditMnozstvoDesatiny.OdstranItem(eZaokruhlenie.Nic, eZaokruhlenie.NaDesatiny, eZaokruhlenie.NaDesatinyNahor, CType(705, eZaokruhlenie), eZaokruhlenie.NaCele, eZaokruhlenie.NaPäty, eZaokruhlenie.NaSoty, eZaokruhlenie.Normalne)

        ' Loads warehouses through the settings unit of work, showing Cislo and Nazov and sorting
        ' by Cislo in ascending order.
        Dim lXPCollectionSunSkladSklad = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tSklad))
        lXPCollectionSunSkladSklad.DisplayableProperties = String.Format("{0};{1}", "Cislo", "Nazov")
        lXPCollectionSunSkladSklad.Sorting = New DevExpress.Xpo.SortingCollection()
        lXPCollectionSunSkladSklad.Sorting.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BLookUpEditSkladPredvoleny.Properties.DisplayMember = "Cislo"
        BLookUpEditSkladPredvoleny.Properties.ValueMember = "Cislo"
        ' The lookup stores the selected warehouse's Cislo, not the object, into SkladPredvoleny.
        ' OnPropertyChanged writes it as soon as the selection changes, not on validation.
        BLookUpEditSkladPredvoleny.DataBindings.Add("EditValue", NastaveniaShopPocitac, "SkladPredvoleny", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditSkladPredvoleny.Properties.DataSource = lXPCollectionSunSkladSklad

        Dim xPCollectionSunPokladna As XPCollectionSun
        ' With the AppJU licence, the cash desks are cash-journal agendas whose Kod equals
        ' eJUagenda.Pokladna. Otherwise every tPokladna is listed. In both cases Cislo is
        ' displayed and stored.
        If ADE.Licencie.AppJU Then
            xPCollectionSunPokladna = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tAgendaPenaznyDennik), CriteriaOperator.Parse("Kod=?", eJUagenda.Pokladna))
            xPCollectionSunPokladna.DisplayableProperties = String.Format("{0};{1}", "Cislo", "Nazov")
            BLookUpEditPokladna.Properties.DisplayMember = "Cislo"
            BLookUpEditPokladna.Properties.ValueMember = "Cislo"
        Else
            xPCollectionSunPokladna = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tPokladna))
            xPCollectionSunPokladna.DisplayableProperties = String.Format("{0};{1}", "Cislo", "Nazov")
            BLookUpEditPokladna.Properties.DisplayMember = "Cislo"
            BLookUpEditPokladna.Properties.ValueMember = "Cislo"
        End If
        ' The stored cash desk is a Cislo in UhradaPokladna, whichever source list was chosen
        ' above.
        BLookUpEditPokladna.DataBindings.Add("EditValue", NastaveniaShopPocitac, "UhradaPokladna", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditPokladna.Properties.DataSource = xPCollectionSunPokladna
        ' The cash-desk choice is locked only when neither the Pu module nor the Ju module is
        ' present. Having either one keeps it editable.
        If Not ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Moduly.Pu And Not ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Moduly.Ju Then
            BLookUpEditPokladna.ReadOnly = True
        End If

        ' Without the Fenrevel module, the action after saving a 202 document stays read-only.
        If Not ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Moduly.Fenrevel Then
            BImageComboBoxEditDoklad202.ReadOnly = True
        End If

        ' Sets the starting enabled state from the loaded values; from then on the two
        ' EditValueChanged handlers below keep it in sync.
        BCheckEditVyziadatMnozstvoMimoEAN.Enabled = BCheckEditVyziadatMnozstvo.Checked
        BCheckEditVyziadatCenuMimoEAN.Enabled = BCheckEditVyziadatCenu.Checked

        ' Called last, after every control on the main layout has been bound and configured.
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub BCheckEditVyziadatMnozstvo_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditVyziadatMnozstvo.EditValueChanged
        ' Unchecking the quantity prompt disables its outside-EAN option, but that option keeps
        ' its current stored value.
        BCheckEditVyziadatMnozstvoMimoEAN.Enabled = BCheckEditVyziadatMnozstvo.Checked
    End Sub

    Private Sub BCheckEditVyziadatCenu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditVyziadatCenu.EditValueChanged
        ' Works the same way as the quantity prompt, here for the outside-EAN price option.
        BCheckEditVyziadatCenuMimoEAN.Enabled = BCheckEditVyziadatCenu.Checked
    End Sub

    ''' <summary>
    ''' Requiring a price entry and allowing price changes on storno cannot both be on. Checking
    ''' this prompt clears the storno option and disables it. Unchecking only re-enables it and
    ''' leaves it cleared.
    ''' </summary>
    Private Sub BCheckEditVyziadatCenu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVyziadatCenu.CheckedChanged

        Dim lBCheckEdit As bCheckEdit = CType(sender, bCheckEdit)
        If lBCheckEdit.Checked Then
            BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Checked = False
            ' Writes the setting directly as well, rather than relying on the disabled control's
            ' binding to carry False back to NastaveniaShopUzivatel.
            NastaveniaShopUzivatel.PovolitZmenuCenyPriStorne = False
            BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Enabled = False
            BCheckEditVyziadatCenu.Checked = True
        Else
            BCheckEditDovolitZmenuPredajnejCenyPreZaporneMnozstvoStorno.Enabled = True
        End If
    End Sub

End Class
