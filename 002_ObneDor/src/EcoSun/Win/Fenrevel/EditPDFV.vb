' An edit form for an advance-invoice document, which it reads as tDokladPDFV through EditObject
' and which also reaches the base class through EditDokladPDF. The parameterized constructor first
' hands the designer controls to the base-class p-prefixed fields and binds the extra fields. It
' then limits the document-type lookup to one movement code. Tab pages get their panels lazily in
' the PageInit handler, each bound to a collection or property of the same EditObject. Load and
' Shown then set the edit mode, captions, number format and the credit-note flag, and the
' iFiscalEcoSunForm members start the fiscal printer and check it through the shared application
' data.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports Elcomm
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPDFV
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm


#Region "private"
    ''' <summary>
    ''' CType throws if EditObject holds another type, so this form only works when the base class
    ''' was given a tDokladPDFV.
    ''' </summary>
    Public ReadOnly Property EditDokladPDFV As tDokladPDFV
        Get
            Return CType(EditObject, tDokladPDFV)
        End Get
    End Property

    ''' <summary>
    ''' Returns the same instance as EditDokladPDFV, so base-class code that asks for a tDokladPDF
    ''' edits the very object this form binds to.
    ''' </summary>
    Public Overloads Overrides Function EditDokladPDF() As tDokladPDF
        Return EditDokladPDFV
    End Function

#End Region

    ''' <summary>
    ''' Designer constructor: it sets c1 and builds the controls, but it does not run
    ''' InitProperties, InitBaseControls or the document-type filter that the other constructor
    ''' runs.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom
        c1 = Now
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().
    End Sub

#Region "interface iFiscalEcoSunForm"
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Read through ADE on every access rather than cached, so it follows whatever Fiscal object
    ''' the shared application data holds at the time.
    ''' </summary>
    Private ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when Fiscal.Start succeeds and the printer then reports that a sale is
    ''' possible; each failure shows its own message and returns False.
    ''' </summary>
    Private Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim Err As String = String.Empty


        ' The wait indicator is shown and hidden under the same setting, so it wraps only the
        ' Start call.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm())
        End If

        ' Err starts empty and is the text shown by Info.Zakaz when Start returns False.
        Dim BolaInicializacia = Fiscal.Start(ADE, False, Err)

        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        If BolaInicializacia = False Then
            Info.Zakaz({Err})
            Return False
        End If

        If Fiscal.JeMoznyPredaj = False Then
            Info.Vystraha({"Fiškálna tlačiareň nie je v stave umožnujúci predaj!"})
            Return False
        End If

        Return True

    End Function
#End Region

    ''' <summary>
    ''' InitProperties runs before InitBaseControls, so the p-prefixed fields already point at this
    ''' form's controls when InitBaseControls is called.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované dizajnérom
        InitializeComponent()
        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().
        InitProperties()
        InitBaseControls()
        BarBackgroundColor = Konstanty.BackColorPDFV


        ' A KodPoh of 0 means no code was found yet.
        Dim KodPoh As Integer = 0 'pohyb, ktorý sa bude hľadať. 
        Dim InyFilter As String = ""

        If EditDokladPDFV.DokladPFV IsNot Nothing Then
            ' KodPoh is set only here, so when DokladPFV is Nothing it stays 0 and becomes 350
            ' below. This also means the 369 branch can only be reached when DokladPFV exists.
            KodPoh = EditDokladPDFV.DajKodPDFF(EditDokladPDFV.DokladPFV.Typ.TypPohybu.Kod)
        End If

        'ak by nebolo nájdené, na každý prípad sa použije strandardný kód pohybu
        If KodPoh = 0 Then
            KodPoh = 350
        End If

        ' Code 369 adds the country's Skratka2 as a third criterion. For example, KodPoh 369 gives
        ' three positional parameters, and any other code gives two: Tpoh and KodPoh.
        If KodPoh = 369 Then
            InyFilter = EditDokladPDFV.DokladPFV.Typ.Stat.Skratka2
            CriteriaTypDokladu = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =? and Stat.Skratka2 =?", CType(led, tDokladFenrevelShop).Tpoh, KodPoh, InyFilter)
        Else
            CriteriaTypDokladu = CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", CType(led, tDokladFenrevelShop).Tpoh, KodPoh)
        End If
        ' Assigning the criteria to the XPCollection is what limits the rows offered by the
        ' document-type lookup.
        pXPCollectioPreTypDokladu.Criteria = CriteriaTypDokladu

        Nacitane = True

    End Sub

#Region "Propertis"
    ''' <summary>
    ''' Hands designer controls to the base-class fields so that shared logic in EditDokladExterny
    ''' can work on this form's editors.
    ''' </summary>
    Private Sub InitProperties()
        pBImageComboDphVypocet = BImageComboDphVypocet
        pSplitterItemPolozky = SplitterItemPolozky
        pXtraTabControl = XtraTabControl1
        pTabPagePolozky = TabPagePolozky
        pbLookUpTypDokladu = BLookUpTypDokladu
        pBCheckEditDobropis = BCheckEditDobropis
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pBSearchLookUpEditOrganizacia = BSearchLookUpEditOrganizacia
        pBTextEditICO = BTextEditICO
        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka
        pBLookUpEditXpcMena = BLookUpEditMena
        pbButtonEditKurz = ButtonEditKurz
        pLayoutCMZaklad = LayoutCMZaklad
        pLayoutCMCelkom = LayoutCMCelkom
        pBTextEditZaklad = BTextEditZaklad
        pBTextEditCelkom = BTextEditCelkom
        pBTextEditCMZaklad = BTextEditCMZaklad
        pBTextEditCMCelkom = BTextEditCMCelkom
        pBLookUpEditFaktAdresa = BGridLookUpEditFaktAdresa
        pBLookUpEditAdresaDorucenia = BGridLookUpEditXnoAdresaDorucenia
        pBLookUpEditVlBankovyUcet = BLookUpEditVlBankovyUcet
        pBLookUpEditUcet = BLookUpEditUcetFA
        pBDateEditDatum = BDateEditDatUctPln
        pBLookUpEditICDPH = BLookUpEditICDPH
        pBTextEditVlICDPH = BTextEditVlICDPH
        pBTextEditCOP = BTextEditCOP
        pbLookUpEditVytvoril = BLookUpEditVytvoril
        pbLookUpEditZodpovedny = BLookUpEditZodpovedny
        ' The same date editor serves both as the document date and as the exchange-rate date.
        pBDateEditDatumKurzu = BDateEditDatUctPln

        ' NameOf ties each binding to the property name, so renaming the property breaks the build
        ' instead of the binding.
        BindXpoTextEdit(BDateEditDatDanPln, NameOf(EditDokladPDFV.DatumDanPln))
        BindXpoTextEdit(BTextEditCisloFA, NameOf(EditDokladPDFV.CisloFa))
        BindXpoTextEdit(BTextEditCisloPreKV, NameOf(EditDokladPDFV.CisloKV))
        BindXpoTextEdit(BDateEditDatumV, NameOf(EditDokladPDFV.DatumV))

        pLayoutControlItemKurz = LayoutControlItem2

        pLayEFakturaPovinnostOdoslat = layEFakturaPovinnostOdoslat
        pBImageComboBoxEditEFakturaPovinnostOdoslat = BImageComboBoxEditEFakturaPovinnostOdoslat
        ' InitPanels is called last, after every field it may use has been assigned.
        InitPanels()

    End Sub

#End Region

    ''' <summary>
    ''' After the base setup, the customer group is always left expanded.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        If LayoutControlGroupOdberatel.Expanded = False Then
            LayoutControlGroupOdberatel.Expanded = True
        End If

    End Sub


    Public Overrides Sub NastavDualneCheckBoxy()
        MyBase.NastavDualneCheckBoxy()
    End Sub


#Region "events"

    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub


    ''' <summary>
    ''' Each page gets its content only when it is first initialized, and every panel is bound by
    ''' property name to a collection of the same EditObject.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As ObneDor.Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then
            ' Kept in a field because BCheckEditDobropis_CheckedChanged reaches its toolbar. Until
            ' this page is initialized, that handler does nothing.
            puPanelGridPol = New uPanelGridPol
            InitpuPanelGridPol()
            puPanelGridPol.DC_Postfix = "PDFV"
            puPanelGridPol.NovyDisabled = True
            page.AddPanel(puPanelGridPol, LayNew)

            ' EditPolPDFV is the detail form opened for an item row, and NovyDisabled above turns
            ' off adding items from this grid.
            puPanelGridPol.InitAsChildEdit(EditObject, NameOf(tDokladPDFV.PolozkyPDF), GetType(EditPolPDFV), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageSumarDphZlavy Then
            puPanelVycislenieDPH = New uPanelVycislenieDPH()
            page.AddUserControl(puPanelVycislenieDPH, Nothing)
            InitPanelSumarDph()
        ElseIf page Is TabPageDPH Then
            Dim puPanelGridDPH = New uPanelGridDPH()
            puPanelGridDPH.DC_Postfix = "PDFV"
            page.AddPanel(puPanelGridDPH, LayNew)
            ' The DPH grid is bound by the literal name "DphPolozky", not by NameOf.
            puPanelGridDPH.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPageUhrady Then
            ' The payments panel is read-only: edit, new, delete and double-click-new are all off,
            ' and no detail form type is given.
            Dim PanelFinancieFa As New uPanelGridVyuctovaniePreddavku
            PanelFinancieFa.OpravaDisabled = True
            PanelFinancieFa.NovyDisabled = True
            PanelFinancieFa.VymazDisabled = True
            'Pridane kvoli multiple v PF keď sa potvrdzujú naraz
            PanelFinancieFa.DC_Postfix = "PDFV"
            PanelFinancieFa.NechcemNovyDvojklik = True
            PanelFinancieFa.InitAsChildEdit(EditObject, NameOf(tDokladPDFV.Vysporiadanie), Nothing, AplikaciaWin, True, Nothing, True)
            page.AddPanel(PanelFinancieFa, LayNew)
        ElseIf page Is TabPageKontacia Then
            Dim PanelKontacie = New uPanelGrid()
            ' This panel uses the postfix "FA", while the other grids on this form use "PDFV".
            PanelKontacie.DC_Postfix = "FA"
            page.AddPanel(PanelKontacie, LayNew)
            PanelKontacie.InitAsChildEdit(EditObject, NameOf(tDokladPDFV.GetKontacieFA), Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageObjednavky Then
            Dim uPanelPredfaktury As New uPanelGridODPFV
            page.AddPanel(uPanelPredfaktury, LayNew)
            uPanelPredfaktury.OpravaDisabled = True
            uPanelPredfaktury.NovyDisabled = True
            uPanelPredfaktury.VymazDisabled = True
            uPanelPredfaktury.NechcemNovyDvojklik = True
            uPanelPredfaktury.InitAsChildEdit(EditObject, NameOf(tDokladPDFV.Predfaktury), GetType(EditODPFV), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePrilohy Then
            Dim PanelPrilohy As New uPanelGridFileEcoSun()
            page.AddPanel(PanelPrilohy, LayNew)
            PanelPrilohy.InitAsChildEdit(EditObject, NameOf(tDokladPDFV.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePoznamka Then
            Dim RT As New RTFpanel()
            page.AddUserControl(RT, Nothing)
            ' Binds the note property to the RTF editor, and SablonaKluc then selects the template
            ' key.
            BindXpoRtfPanel(RT, NameOf(tDoklad.Poznamka))
            RT.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageTexty Then
            Dim pDvaTexty As New uPanelDvaTexty()
            page.AddUserControl(pDvaTexty, Nothing)
            BindXpoRtfPanel(pDvaTexty.RtFpanelVrchny, NameOf(tDoklad.TextVrchny))
            BindXpoRtfPanel(pDvaTexty.RtFpanelSpodny, NameOf(tDoklad.TextSpodny))
            pDvaTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka" 'línka medzi EdG a objektom na záložke "Text Vrchný a spodný
            pDvaTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The DPH tab is shown only when PlatcaDPH is true for the application data.
        TabPageDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub


    Private Sub EditVE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' If AplikaciaData is Nothing, the ?. comparison yields Nothing, which If treats as False,
        ' so the else branch runs.
        If (AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis <> 0) Then
            LayoutControlGroupOdberatel.Text = "Základné"
            LayoutControlGroupOdberatel.CaptionImageVisible = False
            BarStaticItemNadpis.Caption = "Preddavková faktúra vystavená " & BTextEditCisloFA.EditValue.ToString
        Else
            LayoutControlGroupOdberatel.CaptionImageVisible = True
            LayoutControlGroupOdberatel.Text = "Preddavková faktúra vystavená"
        End If

        ' This replaces the title that EditVE_Load set, because Shown fires after Load.
        Me.Text = "Preddavková faktúra vystavená " & BTextEditCisloFA.EditValue.ToString

        If EditMod = ObneDor.Fw.Win.EditMod.emNew Or EditMod = ObneDor.Fw.Win.EditMod.emUprava Then
            LayoutControlGroupOdberatel.Expanded = True
        End If

        'určenie formátu čísla FA
        Dim MySkin As DevExpress.Skins.Skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If Not MySkin Is Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = MySkin.TranslateColor(System.Drawing.SystemColors.Control)
            ' The zero section is a single escaped space, so 0 shows as blank while 125 shows as
            ' "125". Negative numbers use the first section with a minus sign.
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If

        ' Enables the next button only for a record that has not been saved yet.
        If EditObject.NovyZaznam Then
            'pri novom doklade ukázať tlačidlo ďaľší
            UcStyriEditTlacitka1.cmdDalsi.Enabled = True
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As System.EventArgs)
        XtraTabControl1_PageInit(TabPageObjednavky)
    End Sub

    ''' <summary>
    ''' The NovaPDF flag is consumed once: the first load clears it and switches to new mode. A
    ''' taken-over document exits early and skips the Enter-key setup and the credit-note check.
    ''' </summary>
    Private Sub EditVE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Me.Text = LayoutControlGroupOdberatel.Text & String.Format(" ({0})", AplikaciaData.ROT.AppRok.Rok)
            RokVisible = False
            If NovaPDF Then
                NovaPDF = False
                EditMod = ObneDor.Fw.Win.EditMod.emNew
            End If

            If EditMod = ObneDor.Fw.Win.EditMod.emPrevzaty Then
                Exit Sub
            End If
        End If

        EnterKlavesControlsInicializacia(BLayoutControl1)

        'ak je uhrada zaporna, doklad je dobropis
        Dim tFaP = CType(EditObject, tDokladPDFV)
        ' A negative source payment marks the document as a credit note, for example Uhrada -50.
        ' If ZdrojovaUhrada is Nothing, the comparison is Nothing and the flag is left as it is.
        If tFaP.ZdrojovaUhrada?.Uhrada < 0 Then
            tFaP.Dobropis = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the bulk number-change button in the items grid only while the credit-note box is
    ''' checked.
    ''' </summary>
    Private Sub BCheckEditDobropis_CheckedChanged(sender As Object, e As System.EventArgs) Handles BCheckEditDobropis.CheckedChanged

        If puPanelGridPol Is Nothing Then Exit Sub

        If BCheckEditDobropis.Checked Then
            puPanelGridPol.BarButtonItemHromZmenaCislaPovPDFA.Visibility = BarItemVisibility.Always
        Else
            puPanelGridPol.BarButtonItemHromZmenaCislaPovPDFA.Visibility = BarItemVisibility.Never
        End If
    End Sub


#End Region

End Class
End Namespace
