' Builds the edit form for a tDokladPE document on top of EditDokladExterny. The parameterized
' constructor creates the designer controls, then InitProperties copies those controls into the
' base class's p-prefixed fields and binds the remaining editors to document properties by name.
' Flags on SpolocneAppData and the license change the lookups, the bindings and the visible layout
' items. The p-fields must be set before InitPropertiesBase, InitPanels and InitBaseControls run,
' because those calls come after them. EditDokladPE gives typed access to the edited document.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPE
    Inherits EditDokladExterny

    ''' <summary>
    ''' Typed view of AplikaciaData; CType raises InvalidCastException if the application data is
    ''' not an AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property AWIN() As AplikaciaWin
        Get
            Return AplikaciaWin
        End Get
    End Property


    ''' <summary>
    ''' Builds only the designer controls. None of the field wiring, bindings or
    ''' installation-specific setup that the other constructor performs happens here.
    ''' </summary>
    Public Sub New()
        formLoaded = False
        Call InitializeComponent()

    End Sub

#Region "EditObject"
    ''' <summary>
    ''' Casts the base EditObject on every read, so it fails if the edited object is not a
    ''' tDokladPE.
    ''' </summary>
    Public ReadOnly Property EditDokladPE() As tDokladPE
        Get
            Return CType(EditObject, tDokladPE)
        End Get
    End Property
#End Region
    ''' <summary>
    ''' The order matters. InitProperties reads the controls that InitializeComponent creates, and
    ''' InitBaseControls runs after every p-field has been assigned. Nacitane is set only once all
    ''' setup has finished.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        formLoaded = False
        Call InitializeComponent()
        InitProperties()
        InitBaseControls()
        MyBase.BarBackgroundColor = Konstanty.BackColorPE
        Nacitane = True
    End Sub

    ''' <summary>
    ''' Copies designer controls into the base class's p-fields, binds editors the base class does
    ''' not cover and applies installation and license rules. Bindings name document properties as
    ''' strings, so a misspelled or renamed property is not caught at compile time.
    ''' </summary>
    Private Sub InitProperties()

        pSplitterItemPolozky = Me.SplitterItemPolozky
        pBImageComboDphVypocet = Me.BImageComboDphVypocet
        pbLookUpTypDokladu = Me.BLookUpTypDokladu
        pbTextEditPopis = Me.BTextEditPopis
        pBCheckEditDph68D = Me.BCheckEditDph68D

        pXtraTabControl = Me.XtraTabControl1
        pTabPagePolozky = Me.TabPagePolozky
        pBCheckEditDobropis = Me.BCheckEditDobropis
        pBLookUpEditXpcHS = Me.BLookUpEditXpcHS


        ' With Renvinia, the HS lookup does not remember its last value automatically. Every other
        ' installation keeps it.
        If ADE.SpolocneAppData.Renvinia Then
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Else
            BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        End If

        pBSearchLookUpEditOrganizacia = Me.BSearchLookUpEditOrganizacia
        pBTextEditICO = Me.BTextEditICO
        pBSearchLookUpEditZakazka = Me.BSearchLookUpEditZakazka
        pBLookUpEditXpcMena = Me.BLookUpEditMena
        pbButtonEditKurz = Me.ButtonEditKurz
        pbButtonEditKurzDPH = Me.ButtonEditKurzDPH
        pbCheckButtonZadavatVMene = Me.bCheckButtonZadavatVMene
        pLayoutCMZaklad = Me.LayoutCMZaklad
        pLayoutCMCelkom = Me.LayoutCMCelkom
        pLayoutUcetFA = Me.LayoutControlItem27
        pBTextEditZaklad = Me.BTextEditZaklad
        pBTextEditCelkom = Me.BTextEditCelkom
        pBTextEditCMZaklad = Me.BTextEditCMZaklad
        pBTextEditCMCelkom = Me.BTextEditCMCelkom
        pBLookUpEditBankovyUcet = Me.BLookUpEditBankovyUcet
        pBLookUpEditUcet = Me.BLookUpEditUcetFA
        pBLookUpEditFaktAdresa = Me.BGridLookUpEditFaktAdresa
        pBLookUpEditAdresaDorucenia = Me.BGridLookUpEditDodaciaAdresa
        pBDateEditDatum = Me.BDateEditDatUctPln
        pBDateEditDatumSplatnosti = Me.BDateEditDatumSplatnosti
        pBLookUpEditICDPH = Me.BLookUpEditICDPH
        pBTextEditVlICDPH = Me.BTextEditVlICDPH
        pBTextEditKS = Me.BTextEditKS
        pBTextEditCOP = Me.BTextEditCOP
        pbSearchLookUpPartner = Me.BSearchLookUpPartner
        pbLookUpEditVytvoril = Me.BLookUpEditVytvorilPR
        pbLookUpEditVytvorilFA = Me.BLookUpEditVytvorilFA
        pbLookUpEditZodpovedny = Me.BLookUpEditZodpovedny
        pBTextEditCisloExternejObj = Me.BTextEditCisloObj
        pbLookUpEditKat1 = Me.BLookUpEditKat1
        pbLookUpEditKat2 = Me.BLookUpEditKat2
        pbLookUpEditKat3 = Me.BLookUpEditKat3
        pbLookUpEditKat4 = Me.BLookUpEditKat4
        pbLookUpEditKat5 = Me.BLookUpEditKat5
        pbLookUpEditKat6 = Me.BLookUpEditKat6
        pbtnObjednavky = Me.BSimpleButtonObjednavky
        pbtnDodacieListy = Me.BSimpleButtonPripojitDL
        ' The accounting date editor also serves as the exchange rate date, and the tax date
        ' editor as the VAT exchange rate date. Changing either date therefore feeds the matching
        ' rate date.
        pBDateEditDatumKurzu = Me.BDateEditDatUctPln
        pBDateEditDatumKurzuDPH = Me.BDateEditDatDanPln
        pbCheckEditDLOBJ = Me.BCheckEditDL
        pbCheckEditFAPF = Me.BCheckEditFA
        pbLayoutZakazka = Me.LayoutZakazka
        pLayoutControlItemKurz = Me.LayoutControlItem42
        pLayoutControlItemZadavatVMene = Me.LayoutControlItem31
        pBCheckEditGenerovatKorekcnePolozkyPreDPH = Me.BCheckEditGenerovatKorekcnePolozkyPreDPH
        pLayGenerovatKorekcnePolozkyPreDPH = Me.layGenerovatKorekcnePolozkyPreDPH

        ' The tax date editor is bound directly here, while the same control is also handed over
        ' as the VAT rate date field.
        BindXpoTextEdit(BDateEditDatDanPln, "DatumDanPln")


        BindXpoTextEdit(BTextEditVS_DL, "VS_DL")


        pBTextEditCisloFA = Me.BTextEditCisloFA
        pBTextEditCisloDL = Me.BTextEditCisloDL
        pBCheckEditDL = Me.BCheckEditDL
        pBCheckEditFA = Me.BCheckEditFA


        BindXpoCheckEdit(BCheckEditFiltKartLenZaDodavatela, "KartyZaDodavatela")
        BindXpoTextEdit(BDateEditDatumV, "DatumV")
        BindXpoDateEdit(BDateEditDatumP, "DatumP")
        BindXpoTextEdit(BTextEditKV, "CisloKV")
        BindXpoTextEdit(BTextEditVS, "VS")
        BindXpoTextEdit(BTextEditKonstantnySymbol, "KonstantnySymbol")
        BindXpoTextEdit(BTextEditSpecifickySymbol, "SpecifickySymbol")
        BindXpoTextEdit(BDateEditDatumNadobudnutia, "DatumNadobudnutia")
        ' The image combo offers the values of eVypocetON and stores the chosen one in VypocetON.
        BindImageComboBoxEditEnum(BLookUpEditVypocetON, GetType(eVypocetON), "VypocetON", False)

        pBTextEditClenskyStat = Me.BTextEditClenskyStat

        pBCheckEditIntrastatNezaradit = Me.BCheckEditIntrastatNezaradit

        pBTextEditIntrastatObdobie = Me.BTextEditIntrastatObdobie

        'LOOKUPS NEWXPCOLLECTION INTRASTAT
        pBLookUpEditXpcDopravaIntrastat = Me.BLookUpEditXpcDopravaIntrastat
        pBLookUpEditXpcIntraRegion = Me.BLookUpEditXpcIntraRegion
        pBLookUpEditXpcIntraDodacie = Me.BLookUpEditXpcIntraDodacie
        pBLookUpEditXpcIntraDruhObchodu = Me.BLookUpEditXpcIntraDruhObchodu
        pLayoutControlGroupIntrastat = Me.LayoutControlGroupIntrastat


        'LOOKUPS  KRAJINA + KRAJINA EU
        pBLookUpEditXpcKrajinaPovodu = Me.BLookUpEditXpcKrajinaPovodu
        pBLookUpEditXpcClenskyStatEU = Me.BLookUpEditXpcClenskyStatEU


        pBSearchLookUpEditVyrobnyPrikaz = Me.BLookUpEditVP
        pBDateEditDatumVykaz = Me.BDateEditDphVykaz
        pBDateEditDatumKV = Me.BDateEditDphKV
        pBImageComboBoxEditFormaUhrady = Me.BImageComboBoxEditFormaUhrady
        pbCheckEditPriznak2 = Me.BCheckEditPriznak2
        ' These check boxes write their checked state straight into NedavatDoPrikazu and
        ' IntrastatNezaradit.
        BindXpoCheckEdit(Me.BCheckEditNeponukatVPrikazochNaUhradu, "NedavatDoPrikazu")
        BindXpoCheckEdit(Me.BCheckEditIntrastatNezaradit, "IntrastatNezaradit")

        BindXpoDateEdit(Me.BDateEditUhradaColnemuUradu, "UhradaColnemuUradu")

        ' For a new copy, the report date and the KV date are both reset to the copied tax date
        ' rather than kept from the source document. This runs before InitPropertiesBase.
        If NovyCopy Then
            CType(EditObject, tDokladPE).DatumVykaz = CType(EditObject, tDokladPE).DatumDanPln
            CType(EditObject, tDokladPE).DatumKV = CType(EditObject, tDokladPE).DatumDanPln
        End If

        pBCalcEditPercentoSkonta = Me.BCalcEditPercentoSkonta
        pBCalcEditSkonto = BCalcEditSkonto
        pBCalcEditPriUhradeXDni = BCalcEditPriUhradeXDni
        pBImageComboBoxEditSkontoDatum = BImageComboBoxEditSkontoDatum
        pCheckNezobrazitSkener = Me.BCheckEditNezobrazitSkener

        ' Runs only after all p-fields above are assigned, so the base setup sees the controls of
        ' this form.
        InitPropertiesBase()
        InitPanels()


        ' If the company is not a VAT payer, the content of several VAT layout items is hidden.
        ' The items themselves stay in the layout. Setting the same label item twice has the same
        ' effect as setting it once.
        If Not AplikaciaData.PlatcaDPH Then
            CType(LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
            CType(LayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
            CType(LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
            CType(LayoutControlItem30, DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
            CType(SimpleLabelItem1, DevExpress.XtraLayout.EmptySpaceItem).ContentVisible = False
            BLayoutControlItem9.ContentVisible = False
            BLayoutControlItem10.ContentVisible = False
            CType(SimpleLabelItem1, DevExpress.XtraLayout.EmptySpaceItem).ContentVisible = False

        End If


        ' Person view in the form's unit of work, used as the source for the prepared-by and
        ' checked-by pickers. Its criteria is set just below.
        Dim vXpViewOsoba As New XpViewSun(EditUnitOfWork, GetType(tOsoba))

        ' Belrelin narrows the list further to staff whose position function is "Sklad". Only
        ' Belrelin binds the time-demand field, so elsewhere that editor stays unbound.
        If CType(ADE, AplikaciaDataEcosun).SpolocneAppData.Belrelin Then
            ' The ? placeholders are filled in order: first the own organization, then the
            ' function text "Sklad".
            vXpViewOsoba.Criteria = CriteriaOperator.Parse("Organizacia.Oid =? And Zaradenie.Funkcia=?", CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia, "Sklad")

            BindXpoTextEdit(BCalcEditCasNarocnost, "CasovaNarocnost")
        Else
            ' Without the flag, the list holds every person whose organization is the own
            ' organization.
            vXpViewOsoba.Criteria = CriteriaOperator.Parse("Organizacia.Oid =?", CType(EditUnitOfWork, UnitOfWorkEcoSun).VlastnaOrganizacia)
        End If


        ' The prepared-by and checked-by pickers are bound only for Syreza or Belrelin. For
        ' Syreza they list all staff of the own organization.
        If (CType(ADE, AplikaciaDataEcosun).SpolocneAppData.Syreza Or CType(ADE, AplikaciaDataEcosun).SpolocneAppData.Belrelin) Then

            ' Both pickers share one view, show Meno and Priezvisko columns and display
            ' Priezvisko. Without either flag, the pickers stay unbound.
            BindXpoLookupView(Me.BLookUpEditChystal, "Priezvisko", vXpViewOsoba, "Chystal!", {"Meno", "Priezvisko"}, 0)
            BindXpoLookupView(Me.BLookUpEditKontroloval, "Priezvisko", vXpViewOsoba, "Kontroloval!", {"Meno", "Priezvisko"}, 0)

        End If

        ' DALBEZO relabels the second flag both on the form and in the layout customization list.
        If CType(ADE, AplikaciaDataEcosun).SpolocneAppData.DALBEZO Then
            layPriznak2.CustomizationFormText = "Zaradiť do bilancie"
            BCheckEditPriznak2.Text = "Zaradiť do bilancie"
        End If
        NastavMini()
    End Sub

    ''' <summary>
    ''' Hides four layout items for the Mini license. Visibility Never removes an item from the
    ''' layout, whereas ContentVisible only hides its content. Without Mini nothing is assigned, so
    ''' the items keep their designer visibility and the Always default is never used.
    ''' </summary>
    Private Sub NastavMini()
        Dim vVisible As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        If Licencie.Mini Then
            vVisible = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If Licencie.Mini Then
            Me.BLayoutControlItem7.Visibility = vVisible
            Me.BLayoutControlItem8.Visibility = vVisible
            Me.BLayoutControlItem11.Visibility = vVisible
            Me.BLayoutControlItem12.Visibility = vVisible
        End If
    End Sub

    ''' <summary>
    ''' Adds nothing to the base panel setup. It is called from InitProperties after
    ''' InitPropertiesBase.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

    End Sub


    ''' <summary>
    ''' Keeps the base behavior unchanged and adds nothing specific to this form.
    ''' </summary>
    Public Overrides Sub NastavDualneCheckBoxy()
        MyBase.NastavDualneCheckBoxy()

    End Sub
End Class
End Namespace
