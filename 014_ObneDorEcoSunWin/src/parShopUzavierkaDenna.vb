' Binds the editors of a parameter page to two settings objects: NastaveniaShopPocitac for
' per-computer values and NastaveniaShopGlobal for shared values. The Load handler fills lookups
' from XPO collections, binds check edits and enum combo boxes, and only then applies the enable
' and visibility rules. Those rules run again from change handlers. Each time a dependent layout
' item or option is turned on or off, it follows the state of the check edit or combo box that
' controls it.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parShopUzavierkaDenna

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        ' Volanie konštruktora parent triedy
        MyBase.New(lParamParEcoSun) ' Mus be volane ako prvy
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so nothing on this page ever blocks confirmation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parShopUzavierkaDenna_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Document types are limited to those whose TypPohybu.Kod is 204. This one collection also
        ' feeds the second document-type lookup at the end of Load.
        Dim lXPCollectionSun As New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 204"))
        lXPCollectionSun.DisplayableProperties = "Kod" & ";" & "Nazov"
        BLookUpEditTypDokladu.Properties.DisplayMember = "Kod"
        BLookUpEditTypDokladu.Properties.ValueMember = "Kod"

        ' With ValueMember set to Kod, the bound setting stores the Kod value and not the object.
        ' OnPropertyChanged writes each selection straight into the settings.
        BLookUpEditTypDokladu.DataBindings.Add("EditValue", NastaveniaShopPocitac, "UzavierkaDennaDokladTyp", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditTypDokladu.Properties.DataSource = lXPCollectionSun

        Dim lPagingXPCollectionSun As XPCollectionSun
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCislovanieDL, GetType(tNastaveniaShopPocitac.eCislovanieDennaUzavierkaDL), "CislovanieDennaUzavierkaDL", NastaveniaShopPocitac, False)

        ' With the AppJU licence, the cash-desk list comes from tAgendaPenaznyDennik rows whose
        ' Kod is eJUagenda.Pokladna. Otherwise it comes from every tPokladna. Both types expose
        ' Cislo, so the single binding below works in either case.
        If ADE.Licencie.AppJU Then
            lPagingXPCollectionSun = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tAgendaPenaznyDennik), DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", eJUagenda.Pokladna))
            lPagingXPCollectionSun.DisplayableProperties = String.Format("{0};{1}", "Cislo", "Nazov")
            BLookUpEditPokladna.Properties.DisplayMember = "Cislo"
            BLookUpEditPokladna.Properties.ValueMember = "Cislo"
        Else
            lPagingXPCollectionSun = New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tPokladna))
            lPagingXPCollectionSun.DisplayableProperties = "Cislo" & ";" & "Nazov"
            BLookUpEditPokladna.Properties.DisplayMember = "Cislo"
            BLookUpEditPokladna.Properties.ValueMember = "Cislo"
        End If
        BLookUpEditPokladna.DataBindings.Add("EditValue", NastaveniaShopPocitac, "UzavierkaDennaPokladna", True, DataSourceUpdateMode.OnPropertyChanged)
        BLookUpEditPokladna.Properties.DataSource = lPagingXPCollectionSun

        ' These bindings target the global settings and give no update mode, so the WinForms
        ' default (OnValidation) applies instead of OnPropertyChanged.
        BCheckEditZasuvkaVypnutDennyVklad.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "DennyVklad", True))
        BCheckEditZasuvkaPonukatSumuDennehoVkladu.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "PonuknutSumuDennehoVkladu", True))
        BCheckEditEvidovatBezhotovost.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "ZasuvkaEvidovatBezhotovost", True))
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZasuvkaVydaj, GetType(tNastaveniaShopGlobal.eZasuvkaAutoVyber), "ZasuvkaAutomatickyVyber", NastaveniaShopGlobal, False)
        ' SystemBalik is removed after binding, so this page cannot offer it as a choice.
        BImageComboBoxEditZasuvkaVydaj.OdstranItem(tNastaveniaShopGlobal.eZasuvkaAutoVyber.SystemBalik)

        SpolFun.BindXpoLookup(BLookUpEditXpcHS, "CisloNazov",
                              New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tHS)),
                                    "UzavierkaDennaHS!", {"Cislo", "Nazov"}, NastaveniaShopPocitac, 0)
        BCheckEditTlacitZasuvku.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaTlacitZasuvku", True))
        BCheckEditTlacitPlatidlaDetail.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaTlacitPlatidlaDetail", True))
        BCheckEditTlacitCharakter.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaTlacitCharakter", True))
        BCheckEditBlockyNeuzatvorene.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaPonechatNeuzatvorene", True))
        BCheckEditKontrolovatSumy.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaKontrolovatSumy", True))
        BCheckEditAutomatickyVyberHotovosti.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "UzavierkaDennaVyberHotovosti", True))
        BCheckEditKumulovatStorno.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "UzavierkaDennaKumulovatStorno", True))
        BCheckEditNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne.DataBindings.Add(New Binding("EditValue", NastaveniaShopGlobal, "UzavierkaNaHotovostneUhradyDatUcetZPlatidlaNamiestoPokladne", True))

        BLookUpEditTypDokladuNeuzatvorene.Properties.DisplayMember = "Kod"
        BLookUpEditTypDokladuNeuzatvorene.Properties.ValueMember = "Kod"
        BLookUpEditTypDokladuNeuzatvorene.DataBindings.Add("EditValue", NastaveniaShopPocitac, "UzavierkaDennaDokladTypNeuzatvorene", True, DataSourceUpdateMode.OnPropertyChanged)
        ' Reuses the 204-filtered collection from the top of Load, so both document-type lookups
        ' offer the same list.
        BLookUpEditTypDokladuNeuzatvorene.Properties.DataSource = lXPCollectionSun

        ' Runs after all bindings so that the Checked states it reads already hold the loaded
        ' settings.
        InicializaciaDesign()
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub


#Region "Design"

    Private Sub InicializaciaDesign()
        DesignNeuzatvorene()
        DesignPlatidlaDetail()
        DesignCharakter()
        ' The automatic cash withdrawal item is hidden here even though its check edit is still
        ' bound, so its stored value stays as loaded.
        BLayoutControlItemAutomatickyVyberHotovosti.SetVisibility(False, False)
    End Sub

    Private Sub BCheckEditBlockyNeuzatvorene_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditBlockyNeuzatvorene.EditValueChanged
        DesignNeuzatvorene()
    End Sub

    Private Sub BCheckEditTlacitZasuvku_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacitZasuvku.EditValueChanged
        DesignPlatidlaDetail()
        DesignCharakter()
    End Sub

    ''' <summary>
    ''' Each Design method enables a dependent layout item only while its controlling check edit is
    ''' checked. They run on load and on every change of that check edit.
    ''' </summary>
    Private Sub DesignNeuzatvorene()
        BLayoutControlItemTypDokladuNeuzatvorene.Enabled = BCheckEditBlockyNeuzatvorene.Checked
    End Sub

    Private Sub DesignPlatidlaDetail()
        BLayoutControlItemTlacitPlatidlaDetail.Enabled = BCheckEditTlacitZasuvku.Checked
    End Sub

    Private Sub DesignCharakter()
        BLayoutControlItemTlacitCharakter.Enabled = BCheckEditTlacitZasuvku.Checked
    End Sub

    Private Sub BCheckEditZasuvkaVypnutDennyVklad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZasuvkaVypnutDennyVklad.CheckedChanged
        ' The state is captured before the call and re-applied afterwards if it was checked. That
        ' way a checked state survives whatever the call changes on the global settings.
        Dim lZasuvkaVypnutDennyVklad As Boolean = BCheckEditZasuvkaVypnutDennyVklad.Checked
        NastavJeMoznePonukatVklad()
        If lZasuvkaVypnutDennyVklad Then BCheckEditZasuvkaVypnutDennyVklad.EditValue = True
    End Sub

    Private Sub BImageComboBoxEditZasuvkaVydaj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditZasuvkaVydaj.SelectedIndexChanged
        NastavJeMoznePonukatVklad()
    End Sub

    ''' <summary>
    ''' The offer-deposit-sum option stays enabled only when the deposit check is off and the
    ''' ZasuvkaVydaj value converts to 1. For example, a value of 0 or a checked deposit box
    ''' disables it and clears it.
    ''' </summary>
    Private Sub NastavJeMoznePonukatVklad()
        If BCheckEditZasuvkaVypnutDennyVklad.Checked OrElse Not CInt(BImageComboBoxEditZasuvkaVydaj.EditValue) = 1 Then
            BCheckEditZasuvkaPonukatSumuDennehoVkladu.Checked = False
            ' Writes the setting directly as well as clearing the control, so the stored value is
            ' False even if the control's binding has not pushed it yet.
            NastaveniaShopGlobal.PonuknutSumuDennehoVkladu = False
            BCheckEditZasuvkaPonukatSumuDennehoVkladu.Enabled = False
        Else
            BCheckEditZasuvkaPonukatSumuDennehoVkladu.Enabled = True
        End If
    End Sub

#End Region

End Class
