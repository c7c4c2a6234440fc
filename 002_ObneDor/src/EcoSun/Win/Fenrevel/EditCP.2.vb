' Editing form for a CP document (EditDokladCP) and its tPolCPCD items, built on
' EditDokladExterny, with case-insensitive string comparison throughout the file. The constructor
' runs InitializeComponent and then InitProperties, which maps designer controls onto inherited
' properties, binds header fields and finishes with InitPanels. Tab pages build their panels only
' when PageInit fires for them. Load arranges the layout and, under the Alderio flag, binds the
' calculation fields and fills the recalculation combo. Shown sets the captions and recalculates,
' and AfterSave copies header VAT totals into the first set-calculated item before running
' Prepocet again.
Option Compare Text

Imports DevExpress.XtraEditors.ViewInfo
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCP
    Inherits EditDokladExterny

    ''' <summary>
    ''' Call order matters: controls must exist before InitProperties maps them, and the mapped
    ''' controls must be set before InitBaseControls runs.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované Windows Forms Designer-om.
        InitializeComponent()


        ' Pridajte všetky inicializácie za volanie InitializeComponent().
        ' Initial - kod vlozeny objektum, ktory je vytvorenyy aktualnou triedou
        InitProperties()

        'inicializacia ovladacich prvkov
        InitBaseControls()

        ' The delegate always returns True after refreshing the margin display through VypisMarzu.
        led.VypisPoSumcene = AddressOf VypisPoSumcene

        Nacitane = True

        BarBackgroundColor = Konstanty.BackColorCP

        ' A global setting decides whether the contact-person panel is shown or fully hidden on
        ' this document.
        If CType(EditObject.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PanelOsobyNaDokladoch Then
            BLayoutKontaktnaOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutKontaktnaOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Runs once from the constructor, after InitializeComponent, so every designer control it
    ''' references already exists.
    ''' </summary>
    Private Sub InitProperties()

        Me.pUPanelOsoba = Me.UPanelKontaktnaOsoba

        ' A document opened for correction that has a ZdrojRok is switched to NovyDokladZKopie
        ' mode. Load then exits early for it, and Shown leaves the window title unchanged.
        If EditMod = EditMod.OpravitDoklad Then
            If EditDokladCP.ZdrojRok IsNot Nothing Then
                Me.EditMod = Fw.Win.EditMod.NovyDokladZKopie
            End If
        End If

        ' Points the inherited p-prefixed properties at this form's own designer controls.
        pbLookUpTypDokladu = Me.BLookUpTypDokladu
        Me.pSplitterItemPolozky = Me.SplitterItemPolozky
        Me.pBLabelControlMarza = Me.BLabelControlMarza
        Me.pBLayoutControlItemMarza = Me.BLayoutControlItemMarza

        Me.pBLookUpEditXpcHS = BLookUpEditXpcHS
        Me.pBSearchLookUpEditOrganizacia = Me.BSearchLookUpEditOrganizacia
        Me.pBTextEditICO = Me.BTextEditICO
        Me.pBSearchLookUpEditZakazka = Me.BSearchLookUpEditZakazka

        Me.pBLookUpEditXpcMena = Me.BLookUpEditMena
        Me.pbButtonEditKurz = Me.ButtonEditKurz
        Me.pbCheckButtonZadavatVMene = Me.bCheckButtonZadavatVMene

        Me.pLayoutCMZaklad = Me.LayoutCMZaklad
        Me.pLayoutCMCelkom = Me.LayoutCMCelkom
        Me.pBTextEditZaklad = Me.BTextEditZaklad
        Me.pBTextEditCelkom = Me.BTextEditCelkom
        Me.pBTextEditCMZaklad = Me.BTextEditCMZaklad
        Me.pBTextEditCMCelkom = Me.BTextEditCMCelkom

        Me.pXtraTabControl = BXtraTabControlCP
        Me.pTabPagePolozky = BXtraTabPolozky
        Me.pBLookUpEditFaktAdresa = Me.BGridLookUpEditFaktAdresa

        Me.pBLookUpEditVlBankovyUcet = BLookUpEditVlBankovyUcet
        ' The same date edit is mapped twice: here as the document date and at
        ' pBDateEditDatumKurzu below.
        Me.pBDateEditDatum = BDateEditDatUctPln

        Me.pBLookUpEditICDPH = BLookUpEditICDPH
        Me.pBTextEditVlICDPH = BTextEditVlICDPH
        Me.pBTextEditCOP = BTextEditCOP

        Me.pbLayoutZakazka = LayoutZakazka

        Me.pBDateEditDatumKurzu = BDateEditDatUctPln

        Me.pbLookUpEditZodpovedny = BLookUpEditZodpovedny

        Me.pBCheckEditZadatVelicinyManualne = BCheckEditZadatVelicinyManualne

        pbSearchLookUpPartner = BSearchLookUpPartner


        ' BindXpoTextEdit binds an editor to the document member named by the string. A misspelled
        ' name is only detected at runtime.
        BindXpoTextEdit(BTextEditCisloFA, "Cislo")

        BindXpoTextEdit(BDateEditDatumPlatnosti, "DatumPlatnosti")

        BindXpoTextEdit(BTextEditDodaciePodmienky, "DodaciePodmienky")

        BindXpoTextEdit(BTextEdit1CisloCD, "CisloCD")
        BindXpoTextEdit(BTextEditCisloObj, "VS_OBJ")

        'Properties ktore pre CP vsetky su spolocne (cize aj pre cuttery) 
        Me.pBCheckEditKatalog = BCheckEditKatalog
        Me.pbLookUpEditKat1 = BLookUpEditKat1

        Me.pLayoutControlItemKurz = Me.LayoutControlItem5
        Me.pLayoutControlItemZadavatVMene = Me.LayoutControlItem23

        Me.pBTextEditOdberZlava = BTextEditOdberZlava
        Me.pBLayoutControlItemOdberZlava = BLayoutControlItemOdberZlava

        Me.pBImageComboDphVypocet = BImageComboDphVypocet


        Me.pBCalcEditPlocha = BCalcEditPlocha


        ' The state lookup shows Popis from a tStavCPCD view and writes to the member "Stav!".
        BindXpoLookupView(BLookUpEditStav, "Popis", GetView(Of tStavCPCD)(Nothing, Nothing), "Stav!", {"Popis"}, 0)


        ' Transport choices come from a collection read through the form's EditUnitOfWork, cast to
        ' Session, so they belong to the same unit of work as the edited document.
        BindXpoLookup(BLookUpEditDoprava, "Nazov", New Fw.Data.XPCollectionSun(CType(EditUnitOfWork, Session), GetType(tDoprava)), "Doprava!", {"Nazov"})

        Me.pBLookUpEditAdresaDorucenia = BGridLookUpEditXnoAdresaDorucenia

        'Nie nadaremne robene...  pouzivaju to reporty

        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BTextEditSpecialnaCenaNazov, "SpecialnaCenaNazov")
        BindXpoTextEdit(BCalcEditSpecialnaCena, "SpecialnaCena")
        BindXpoTextEdit(BTextEditPrenajomCenaNazov, "PrenajomCenaNazov")
        BindXpoTextEdit(BCalcEditPrenajomCena, "PrenajomCena")

        BindXpoTextEdit(BTextEditPlatobnePodmienky1, "PlatobnePodmienky1")
        BindXpoTextEdit(BTextEditPlatobnePodmienky2, "PlatobnePodmienky2")
        BindXpoTextEdit(BTextEditPlatobnePodmienky3, "PlatobnePodmienky3")

        BindXpoTextEdit(BTextEditDodanie, "Dodanie")

        BindXpoTextEdit(BTextEditPlatnostText, "PlatnostText")

        BindXpoTextEdit(BTextEditZaruka, "Zaruka")

        ' The special price and rental fields are shown only in the Obrefen setup.
        If Not AplikaciaData.SpolocneAppData.Obrefen Then
            Fw.Win.ExtensionsControl.SetContentVisible({BLayoutControlItemSpecialnaCenaNazov, BLayoutControlItemSpecialnaCena, BLayoutControlItemPrenajomCenaNazov, BLayoutControlItemPrenajomCena}, False)
        End If

        ' Panel set-up is the final step, after all properties above are assigned.
        InitPanels()
    End Sub


    ''' <summary>
    ''' Base panels are initialised first, then the VAT/discount panel. InitPanelDphZlavy is also
    ''' called again when the summary tab creates puPanelDphZlavy.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        InitPanelDphZlavy()

    End Sub

    ''' <summary>
    ''' Wraps VypisMarzu so it fits the Boolean delegate assigned in the constructor.
    ''' </summary>
    Private Function VypisPoSumcene() As Boolean
        VypisMarzu()
        Return True
    End Function

    ''' <summary>
    ''' Under the Alderio flag, the header VAT fields are rebuilt from the rate of the first item
    ''' whose stock card is set-calculated. After every save of a new document, the parent panel is
    ''' notified.
    ''' </summary>
    Private Sub EditCP_AfterSave() Handles Me.AfterSave
        If AplikaciaData.SpolocneAppData.Alderio Then

            ' Index 1 is the second combo entry, added in Load. It is also the case that shows the
            ' extra price rows.
            Dim bPrepocitajZoDPH = BComboBoxEditPrepocet.SelectedIndex = 1 ' Prepocet spracovanie

            ' Only items whose SkladKarta is a tKartaSkladova flagged NaCpKalkulovatAkoSadu
            ' qualify. Only the first one is used, and if none qualify nothing below runs.
            Dim q = EditDokladCP.Polozky.Cast(Of tPolCPCD).Where(Function(p) TypeOf p.SkladKarta Is tKartaSkladova AndAlso CType(p.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu).Select(Of tPolCPCD)(Function(p) p)

            Dim polCp As tPolCPCD = q.FirstOrDefault

            If polCp IsNot Nothing Then

                ' With PredajnaCenaBezDPH 1000 and a rate of 20, CiastkaDPH becomes 1000 × 0.20 =
                ' 200 and PredajnaCenaSDPH becomes 1000 × 1.20 = 1200.
                EditDokladCP.SetMemberValue("CiastkaDPH", CDec(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (polCp.DphSadzba.Percento / 100D))
                EditDokladCP.SetMemberValue("SadzbaDPH", polCp.DphSadzba.Percento)
                EditDokladCP.SetMemberValue("PredajnaCenaSDPH", CDec(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (1D + (polCp.DphSadzba.Percento / 100D)))
                ' Zaokruhlenie uses the item's CenaBezDph before the lines below overwrite it.
                ' Moving this after them would change the result.
                EditDokladCP.SetMemberValue("Zaokruhlenie", polCp.CenaBezDph - CDec(EditDokladCP.GetMemberValue("VypocPredajnaCena"))) ' zaokruhlenie
                EditDokladCP.SetMemberValue("FinalnaCenaCiastkaDPH", CDec(EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (polCp.DphSadzba.Percento / 100D))
                EditDokladCP.SetMemberValue("FinalnaCenaSDPH", CDec(EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (1D + (polCp.DphSadzba.Percento / 100D)))

                ' The item price is taken from the selling-price editor in the second
                ' recalculation mode and from the final-price editor otherwise. Prepocet then
                ' recalculates the document from it.
                If bPrepocitajZoDPH Then
                    polCp.CenaBezDph = BCalcEditPredajnaCena.EditValue
                Else
                    polCp.CenaBezDph = BCalcEditFinalnaCena.EditValue
                End If

                EditDokladCP.Prepocet()
            End If
        End If


        ' Runs whether or not the Alderio branch ran. It passes the saved object to the parent
        ' panel only for new documents, and only when the form has a parent panel.
        If EditMod = EditMod.NovyDoklad Then
            If ParentPanel IsNot Nothing Then
                ParentPanel.UdalostTlacePoNovom(EditObject)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing the organization leaves the customer discount unchanged. Only a selected
    ''' organization triggers ZmenNastavenieZakaznickejOdberatelskejZlavy.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        Dim organizacia As tOrganizacia = CType(BSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)
        If organizacia IsNot Nothing Then
            ZmenNastavenieZakaznickejOdberatelskejZlavy()
        End If
    End Sub


    ''' <summary>
    ''' Each tab page's content is created when the page is first initialised, so unopened tabs cost
    ''' nothing.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControlCP.PageInit
        If page Is BXtraTabPolozky Then

            ' The items grid gets the "CP" postfix and EditPolCP as its child editor. It is
            ' configured before being placed on the page and before InitAsChildEdit binds it to
            ' the Polozky collection.
            puPanelGridPol = New uPanelGridPol
            puPanelGridPol.DC_Postfix = "CP"

            InitpuPanelGridPol()

            page.AddPanel(puPanelGridPol, LayNew)

            puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolCP), AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabSumar Then

            ' The summary panel must be assigned to puPanelDphZlavy before InitPanelDphZlavy is
            ' called.
            puPanelDphZlavy = New uPanelDphZlavy()
            page.AddUserControl(puPanelDphZlavy, Nothing)

            InitPanelDphZlavy()

        ElseIf page Is BXtraTabDPH Then
            Dim pu = New uPanelGridDPH
            page.AddPanel(pu, LayNew)
            pu.InitAsChildEdit(EditObject, "DphPolozky", GetType(EditDph), AplikaciaWin, True, Nothing, True)
        ElseIf page Is BXtraTabPrilohy Then
            Dim pu = New uPanelGridFileEcoSun()
            page.AddPanel(pu, LayNew)
            pu.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabPoznamka Then
            ' The note editor is bound to Poznamka and uses the "Hlavicka" template key, as do
            ' both text panels further down.
            Dim pu = New RTFpanel()
            page.AddUserControl(pu, Nothing)
            BindXpoRtfPanel(pu, "Poznamka")
            pu.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabDalsie Then


        ElseIf page Is BXtraTabTexty Then
            Dim pu = New uPanelDvaTexty
            page.AddUserControl(pu, Nothing)

            BindXpoRtfPanel(pu.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(pu.RtFpanelSpodny, "TextSpodny")

            pu.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            pu.RtFpanelSpodny.SablonaKluc = "Hlavicka"

        ElseIf page Is BXtraTabPageParametre Then
            ' Double-click behaviour and the edit-form flag are set on the parameters grid after
            ' it is bound to Parametre. InitColumns is called between them.
            Dim pu = New uPanelGridParameterPolozka()
            page.AddUserControl(pu, Nothing)
            pu.InitAsChildEdit(EditObject, "Parametre", Nothing, AplikaciaWin, True, Nothing, True)

            pu.NechcemNovyDvojklik = True
            pu.NieBaseGridDvojklik = True
            pu.InitColumns()

            If TypeOf (pu) Is uPanelGridParameterPolozka Then
                CType(pu, uPanelGridParameterPolozka).JeVEditFormulari = True
            End If


        End If

    End Sub

    ''' <summary>
    ''' The VAT tab is shown only when the application data marks the user as a VAT payer.
    ''' </summary>
    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControlCP.InitVisibility
        BXtraTabDPH.Visibility = AplikaciaData.PlatcaDPH
    End Sub

    ''' <summary>
    ''' Nothing in this handler runs in NovyDokladZKopie mode. In that mode the layout, Enter-key
    ''' handling and Alderio bindings below are all skipped.
    ''' </summary>
    Private Sub EditCP_Load(sender As Object, e As EventArgs) Handles Me.Load


        If EditMod = EditMod.NovyDokladZKopie Then

          Exit Sub
        End If


        If EditMod = EditMod.NovyDoklad Then

        End If


        If Not LayoutControlGroupCenovaPonuka.Expanded Then
            LayoutControlGroupCenovaPonuka.Expanded = True
        End If

        EnterKlavesControlsInicializacia(BLayoutControl1)

        ' If Typ is Nothing, the comparison yields Nothing, which If treats as False. The groups
        ' are then shown, just as for an own CP.
        If EditDokladCP.Typ?.CPvlastna = False Then 'doplnok
            BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never '40%..50%..10%
            BLayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never ' nakup zariadeni, vykon prac 
            BLayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never ' TZ a vynimky prevadzkovatela, ceny za vynimky 
        Else
            BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always '40%..50%..10%
            BLayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always ' nakup zariadeni, vykon prac 
            BLayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If


        ' Under the Alderio flag, the payment and delivery captions are renamed and the
        ' calculation editors are bound to their document members.
        If AplikaciaData.SpolocneAppData.Alderio Then

            BLayoutControlItemPlatobnePodmienky1.Text = "Platba pri podpise zmluvy"
            BLayoutControlItemPlatobnePodmienky2.Text = "Platba pred dodaním diela"
            layPlatobnePodmienky3.Text = "Platba po odovzdaní diela"
            BLayoutControlItemDodanie.Text = "Termín dodania"
            BLayoutControlItemPlatnostText.Text = "Platnosť ponuky"
            BLayoutControlItemZaruka.Text = "Záručná doba"

            If EditMod = EditMod.NovyDoklad Then
                ' The defaults fill all six text fields, but only an empty PlatnostText is
                ' checked. Existing values in the other five would be overwritten.
                If EditDokladCP.PlatnostText.IsEmpty() Then
                    EditDokladCP.PlatnostText = "po dobu platnosti cenníka z 1. 1. 2024"
                    EditDokladCP.Dodanie = "14 dní od uzavretia zmluvy o dielo"
                    EditDokladCP.Zaruka = "2 roky"

                    EditDokladCP.PlatobnePodmienky1 = "70% pri podpise zmluvy o dielo"
                    EditDokladCP.PlatobnePodmienky2 = "0% pred dodaním diela"
                    EditDokladCP.PlatobnePodmienky3 = "30% do 14-tich dní po odovzdaní diela do užívania na základe konečnej faktúry"
                End If
            End If

            Call BindXpoTextEdit(BCalcEditNakupZariadenia, "NakupZariadenia")
            Call BindXpoTextEdit(BCalcEditZlavaVPercentachZNakupuZariadenia, "ZlavaZNakupuZariadeniaPercento")
            Call BindXpoTextEdit(BCalcEditNakupZariadeniaPoZlave, "NakupZariadeniaPoZlave")
            Call BindXpoTextEdit(BCalcEditSluzby, "Sluzby")
            Call BindXpoTextEdit(BCalcEditSucet, "Naklady")

            Call BindXpoTextEdit(BCalcEditHrubaMarzaPercenta, "HrubaMarzaPercenta")
            Call BindXpoTextEdit(BCalcEditHrubaMarza, "HrubaMarza")

            Call BindXpoTextEdit(BCalcEditZlavaPMPercenta, "ZlavaPMPercenta")
            Call BindXpoTextEdit(BCalcEditZlavaPMEur, "ZlavaPM")
            Call BindXpoTextEdit(BCalcEditPredajnaCena, "PredajnaCenaBezDPH")

            Call BindXpoTextEdit(BCalcEditZaklProvOZPercenta, "ZakladnaProviziaOZPercenta")

            Call BindXpoTextEdit(BCalcEditOdpocet1Percenta, "SMNadacia")
            Call BindXpoTextEdit(BCalcEditOdpocet2Percenta, "Sprostredkovanie")
            Call BindXpoTextEdit(BCalcEditOdpocet3Percenta, "ZrazkaBonus")

            Call BindXpoTextEdit(BCalcEditKonecnaProvizia, "KonecnaProvizia")

            Call BindXpoTextEdit(BCalcEditNakladyNaMontaz, "NakladyNaMontaz")
            Call BindXpoTextEdit(BCalcEditDopravneNaklady, "DopravneNaklady")
            Call BindXpoTextEdit(BCalcEditDodatocneStavebneUpravy, "DodatocneStavUpravy")
            Call BindXpoTextEdit(BCalcEditZhotoveniePrudu, "ZhotoveniePrudu")
            Call BindXpoTextEdit(BCalcEditInzPovStatPozPos, "InzPovolStatPozPos")
            Call BindXpoTextEdit(BCalcEditExtraNaklady, "ExtraDopravne")

            Call BindXpoTextEdit(BCalcEditIneSubdodavky, "IneSubdodavky")


            ' The combo is rebuilt with exactly two entries. A stored SposobPrepoctu selects one
            ' of them, and a missing value falls back to index 0.
            BComboBoxEditPrepocet.Properties.Items.Clear()

            BComboBoxEditPrepocet.Properties.Items.Add("Nové CP")
            BComboBoxEditPrepocet.Properties.Items.Add("Staršie CP")

            If led.GetMemberValue("SposobPrepoctu") Is Nothing Then
                BComboBoxEditPrepocet.SelectedIndex = 0
            Else
                BComboBoxEditPrepocet.SelectedIndex = CInt(led.GetMemberValue("SposobPrepoctu"))
            End If

        End If

        ' This also runs outside the Alderio setup, where the combo's items are not filled here.
        If BComboBoxEditPrepocet.SelectedIndex = 1 Then
            ' The second mode shows two extra layout items and uses the shorter selling-price
            ' caption.
            BLayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItem8.Text = "Predajná cena"
        Else
            BLayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem8.Text = "Predajná cena pred zľavou/prirážkou "
        End If


    End Sub

    ''' <summary>
    ''' The heading goes either to the bar caption or to the group caption, depending on the user's
    ''' PruhNadpis setting. A ZdrojRok is appended in parentheses in both cases.
    ''' </summary>
    Private Sub EditCP_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis Then
            LayoutControlGroupCenovaPonuka.Text = "Základné"
            LayoutControlGroupCenovaPonuka.CaptionImageVisible = False
            BarStaticItemNadpis.Caption = "Cenová ponuka " & BTextEditCisloFA.EditValue.ToString
            If EditDokladCP.ZdrojRok IsNot Nothing Then
                BarStaticItemNadpis.Caption &= String.Format(" (z roku {0})", EditDokladCP.ZdrojRok)
            End If
        Else
            LayoutControlGroupCenovaPonuka.CaptionImageVisible = True

            LayoutControlGroupCenovaPonuka.Text = "Cenová ponuka"
            If EditDokladCP.ZdrojRok IsNot Nothing Then
                LayoutControlGroupCenovaPonuka.Text &= String.Format(" (z roku {0})", EditDokladCP.ZdrojRok)
            End If
        End If
        ' The window title changes only in correction and new-document modes. In any other mode
        ' the designer title stays.
        If EditMod = EditMod.OpravitDoklad Then
            Me.Text = "Oprava dokladu"
        ElseIf EditMod = EditMod.NovyDoklad AndAlso NovyCopy Then
            Me.Text = "Kópia dokladu"
        ElseIf EditMod = EditMod.NovyDoklad Then
            Me.Text = "Nový doklad"
        End If

        ' The read-only background of the number field follows the active skin's translation of
        ' the control colour.
        Dim SkinTab As DevExpress.Skins.Skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If SkinTab IsNot Nothing Then
            BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = SkinTab.TranslateColor(SystemColors.Control)
            ' The custom format prints positive numbers as whole numbers, and its third section
            ' makes zero display as a blank. For example, 15 shows as "15" and 0 shows as nothing.
            BTextEditCisloFA.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloFA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If

        ' When a stored selling price exists, it fills an empty editor, and the editor's Validated
        ' handler is then invoked directly as if the user had left the field.
        If AplikaciaData.SpolocneAppData.Alderio Then
            If led.GetMemberValue("PredajnaCenaBezDPH") <> 0D Then
                If BCalcEditPredajnaCena?.EditValue = 0D Then
                    BCalcEditPredajnaCena.EditValue = led.GetMemberValue("PredajnaCenaBezDPH")
                End If
                BCalcEditPredajnaCena_Validated(BCalcEditPredajnaCena, EventArgs.Empty)
            End If

           ' Prepocet(False) runs in the Alderio setup even when the stored selling price is
           ' zero.
           Prepocet(False)
        End If

        ' The margin display is refreshed on every show, with or without the Alderio flag.
        VypisMarzu()
    End Sub

    ''' <summary>
    ''' Layout upgrades are delegated unchanged to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
