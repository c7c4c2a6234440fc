' Sets up the edit form for a tDokladOVPFD document on top of the shared EditDokladExterny form.
' The parameterised constructor builds the controls and then runs InitProperties. InitProperties
' copies each designer control into a protected base field. It binds the remaining controls
' directly to named properties of the edited object and hides layout items according to
' application flags. Only after all of that does it call the base initialisation. The edited
' object and application data are reached through the two casting properties.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditOVPFD
    Inherits EditDokladExterny

    ''' <summary>
    ''' CType throws if EditObject holds a different type, so this form only works with a
    ''' tDokladOVPFD.
    ''' </summary>
    Public ReadOnly Property EditDokladOVPFD() As tDokladOVPFD
        Get
            Return CType(EditObject, tDokladOVPFD)
        End Get
    End Property

    ''' <summary>
    ''' Typed view of AplikaciaData, used for the EcoSun-specific flags such as Renvinia.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' This path only builds the controls; no fields are wired and no bindings are made.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitializeComponent must run first because InitProperties reads the controls it creates,
        ' and InitProperties runs before InitBaseControls.
        InitProperties()
        InitBaseControls()
        RokVisible = True
        BarBackgroundColor = Konstanty.BackColorOVPFD

        ' Set last, after all wiring and binding is finished.
        Me.Nacitane = True
    End Sub

    Private Sub InitProperties()

        ' A new record that already carries ZdrojRok is switched to editing mode before any
        ' binding happens.
        If EditMod = EditMod.NoveZalozenie AndAlso EditDokladOVPFD.ZdrojRok IsNot Nothing Then
            EditMod = EditMod.Opravovanie
        End If

        ' These p-fields are base-class hooks, so a control left unassigned here is never seen by
        ' the base logic.
        pBLookUpEditAdresaDorucenia = BGridLookUpEditXnoAdresaDorucenia
        pBImageComboDphVypocet = BImageComboDphVypocet

        pSplitterItemPolozky = SplitterItemPolozky
        pCalcEditCelkovaHmotnost = BCalcEditHmotnost
        pCalcEditCelkovyObjem = BCalcEditObjem
        pBCheckEditZadatVelicinyManualne = BCheckEditZadatVelicinyManualne
        pBCalcEditPlocha = BCalcEditPlocha

        'DOKLADOVE INDENTIFIKATORY
        pbLookUpTypDokladu = BLookUpTypDokladu

        'TABOVY OBJEKT              
        pXtraTabControl = BXtraTabControlOV
        pTabPagePolozky = BXtraTabPolozky

        pBCheckEditDobropis = BCheckEditDobropis
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        ' With Renvinia on, the selected value is not remembered automatically; otherwise it is.
        If ADE.SpolocneAppDataEcoSun.Renvinia Then
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Else
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        End If

        'HLAVICKOVE INFORMACIE
        pBSearchLookUpEditOrganizacia = BSearchLookUpEditOrganizacia
        pBTextEditICO = BTextEditICO
        pBLookUpEditFaktAdresa = BGridLookUpEditFaktAdresa

        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka

        pBLookUpEditXpcMena = BLookUpEditMena
        pbButtonEditKurz = ButtonEditKurz
        pbCheckButtonZadavatVMene = bCheckButtonZadavatVMene
        pLayoutCMZaklad = LayoutCMZaklad
        pLayoutCMCelkom = LayoutCMCelkom
        pBTextEditZaklad = BTextEditZaklad
        pBTextEditCelkom = BTextEditCelkom
        pBTextEditCMZaklad = BTextEditCMZaklad
        pBTextEditCMCelkom = BTextEditCMCelkom

        pBLookUpEditBankovyUcet = BLookUpEditBankovyUcet

        pBLookUpEditUcet = BLookUpEditUcetFA
        pBDateEditDatum = BDateEditDatUctPln
        pBDateEditDatumSplatnosti = BDateEditDatumSplatnosti

        pBLookUpEditICDPH = BLookUpEditICDPH
        pBTextEditVlICDPH = BTextEditVlICDPH
        pBTextEditKS = BTextEditKS
        pBTextEditCOP = BTextEditCOP

        'ODOSIELATEL
        pbSearchLookUpPartner = BSearchLookUpPartner

        'PREVZAL
        pbLookUpEditZodpovedny = BLookUpEditXnoZodpovedny

        'KONTAKTNE OSOBY
        pbLookUpEditVytvoril = BLookUpEditVytvorilOBJ
        pbLookUpEditVytvorilFA = BLookUpEditVytvorilPF

        'PA BINDING 
        pbCheckEditDLOBJ = BCheckEditDL
        pbCheckEditFAPF = BCheckEditFA
        pbLayoutZakazka = LayoutZakazka

        ' pBDateEditDatum and pBDateEditDatumKurzu share one control, so the exchange-rate date
        ' always equals the accounting date. The VAT rate date uses the same control that is bound
        ' to DatumExpedicie.
        pBDateEditDatumKurzu = BDateEditDatUctPln
        pBDateEditDatumKurzuDPH = BDateEditDatDanExpedicia

        ' Properties are bound by string name, so a misspelt or renamed property fails only at run
        ' time.
        BindXpoCheckEdit(BCheckEditFiltKartLenZaDodavatela, "KartyZaDodavatela")

        BindXpoTextEdit(BDateEditDatDanExpedicia, "DatumExpedicie")
        BindXpoTextEdit(BDateEditDatumV, "DatumV")
        BindXpoTextEdit(BTextEditVS, "VS")
        BindXpoTextEdit(BTextEditVS_OBJV, "VS_OBJV")

        BindXpoCheckEdit(BCheckEditEdiExpImp, "EdiExpImp")
        BindXpoTextEdit(BButtonEditMail, "Mail")

        ' Must follow the assignment of pBSearchLookUpEditOrganizacia further up, or Init would
        ' receive an unset field.
        BButtonEditMail.Init(pBSearchLookUpEditOrganizacia)

        pBTextEditCisloFA = BTextEditCisloFA
        pBTextEditCisloDL = BTextEditCisloDL
        pBCheckEditDL = BCheckEditDL
        pBCheckEditFA = BCheckEditFA

        ' Kurz and ZadavatVMene layout items are found by their generic designer names.
        pLayoutControlItemKurz = LayoutControlItem13
        pLayoutControlItemZadavatVMene = LayoutControlItem31

        pbLookUpEditKat1 = BLookUpEditAkcia

        'FORMA UHRADY
        pBImageComboBoxEditFormaUhrady = BImageComboBoxEditFormaUhrady

        'STAV OBJEDNAVKY   29.5.2013
        BindImageComboBoxEditEnum(BImageComboBoxEditStavOBJ, GetType(tDokladOPF.eStavObjednavky), "StavOBJ", False)

        ' With ElneNex off, both person fields stay unassigned and their layout items are hidden.
        If AplikaciaData.SpolocneAppData.ElneNex Then
            pBSearchLookUpEditPracovnik = BSearchLookUpEditLinqOsoba
            pBSearchLookUpEditOsoba = BSearchLookUpEditLinqOsoba2
        Else
            BLayoutControlOsoba.Visibility = LayoutVisibility.Never
            layOsoba2.Visibility = LayoutVisibility.Never
        End If

        BindXpoTextEdit(BTextEditSPZ, "SPZ")
        BindXpoTextEdit(BTextEditVodic, "Vodic")

        BindXpoTextEdit(BCalcEditZalohaPercento, "ZalohaPercento")
        BindXpoTextEdit(BCalcEditZaloha, "Zaloha")
        BindXpoDateEdit(BDateEditDatumVyzdvihnutia, "DatumVyzdvihnutia")

        ' Read-only state of the deposit is decided once, at construction.
        BCalcEditZaloha.Properties.ReadOnly = DajZalohaReadonly()

        ' The items are hidden but their bindings above are still made.
        If Not (AplikaciaData.SpolocneAppData.Obrarel) Then
            BLayoutControlItemSPZ.Visibility = LayoutVisibility.Never
            BLayoutControlItemVodic.Visibility = LayoutVisibility.Never
            BLayoutControlItemMail.Visibility = LayoutVisibility.Never
        End If

        pBCalcEditKoeficient1 = BCalcEditKoeficient1
        pBCalcEditKoeficient2 = BCalcEditKoeficient2

        pBCalcEditPercentoSkonta = BCalcEditPercentoSkonta
        pBCalcEditSkonto = BCalcEditSkonto
        pBCalcEditPriUhradeXDni = BCalcEditPriUhradeXDni
        pBImageComboBoxEditSkontoDatum = BImageComboBoxEditSkontoDatum

        ' pocitacny stav q1
        BindXpoCheckEdit(BCheckEditPociatocnyStav, "PociatocnyStav")

        'objednavka vlaastna adresa
        pBLookUpEditVlastnaAdresa = BLookUpEditXnoVlastnaAdresa

        ' Binds five boxes to Organizacia.Text1 to Text5; index 0 becomes Text1 through i + 1.
        ' With DataSourceUpdateMode.Never, edits are shown but not written back to the
        ' organisation.
        If ADE.SpolocneAppData.Pelmevex Then
            Dim TextBoxesOrg() As bTextEdit = {BTextEditOrganizaciaText1, BTextEditOrganizaciaText2, BTextEditOrganizaciaText3, BTextEditOrganizaciaText4, BTextEditOrganizaciaText5}
            For i As Int32 = 0 To TextBoxesOrg.Length - 1
                Me.BindXpoTextEdit(TextBoxesOrg(i), String.Format("Organizacia.Text{0}", (i + 1)))
                CType(TextBoxesOrg(i), Control).DataBindings.Item("EditValue").DataSourceUpdateMode = DataSourceUpdateMode.Never
            Next
        Else
            ' Without Pelmevex, the five organisation text items are hidden instead of bound.
            ExtensionsControl.SetVisibility(New LayoutControlItem() {BLayoutControlItemOrganizaciaText1,
                                             BLayoutControlItemOrganizaciaText2,
                                             BLayoutControlItemOrganizaciaText3,
                                             BLayoutControlItemOrganizaciaText4,
                                             BLayoutControlItemOrganizaciaText5},
                                            False, False)
        End If

        ' Runs only after every p-field above is assigned, so the base initialisation sees the
        ' complete set.
        InitPropertiesBase()
        InitPanels()

        ' Called last, once the panels exist.
        NastavMini()
    End Sub

End Class
End Namespace
