' Runs a setup wizard over three kinds of page: the own-organization page, the license page, and a
' module page whose settings content depends on the licensed module picked in a combo box. Load
' builds one shared ParamParEcoSun, the data-state check register and the first two pages.
' NextClick validates each page before moving on and, after the license page, rebuilds the module
' list from the current licenses. Module contents are created lazily by the factory lambdas in
' ModulyMap and cached by module name until the list is refilled. Option Compare Text makes the
' module-name lookup in the combo handler case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Public Class WizardNastavenia
    Inherits ParametreBase

    ''' <summary>
    ''' Replaced by ObnovLicencieControl each time the organization page is passed; its Validator
    ''' decides whether the wizard may leave the license page.
    ''' </summary>
    Private licencieControl As parLicencieN
    Private orgControl As Control
    Private lblNeimplementovane As ObneDor.Fw.Win.bLabelControl
    ''' <summary>
    ''' The module content currently visible in pnlObsahModulu; it is hidden before another is shown
    ''' and is the control SkontrolujAktualnyModul inspects.
    ''' </summary>
    Private aktualneZobrazenyObsah As Control
    ''' <summary>
    ''' Built once in Load; while it is Nothing, every check method returns True, so no page is
    ''' blocked.
    ''' </summary>
    Private Kontroly As KontrolaStavuDatRegister
    'cache pre prealokovane obsahy modulov
    Private ReadOnly ObsahCache As New Dictionary(Of String, Control)
    ''' <summary>
    ''' True while the combo items are being rebuilt, so SelectedIndexChanged raised by Clear or by
    ''' setting SelectedIndex does nothing until the single manual call afterwards.
    ''' </summary>
    Private prebiehaNaplnanie As Boolean

    ' Mapovanie: Pre každý modul kľúč licencie + obsahová fabrika
    Private ReadOnly ModulyMap As New List(Of (Item1 As String, Funkcia As Func(Of tLicencie, Boolean), VytvaratPrePrazdneLicencie As Boolean, VytvorControl As Func(Of ParamParEcoSun, Control))) From {
        ("PU - Podvojné účtovníctvo (platca DPH)", Function(l As tLicencie) l.AppPU AndAlso Not AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH, True, Function(p As ParamParEcoSun) VytvorPuTabView(p, True)),
        ("PU - Podvojné účtovníctvo (neplatca DPH)", Function(l As tLicencie) l.AppPU AndAlso AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH, True, Function(p As ParamParEcoSun) VytvorPuTabView(p, False)),
        ("JU - Jednoduché účtovníctvo", Function(l As tLicencie) l.AppJU, False, Nothing),
        ("OASIS - Fakturácia, objednávky, sklady", Function(l As tLicencie) l.AppFENREVEL, True, Function(p As ParamParEcoSun) VytvorOasisTabView(p)),
        ("SHOP - Pokladničný systém eKasa", Function(l As tLicencie) l.AppSHOP, True, Function(p As ParamParEcoSun) VytvorShopTabView(p)),
        ("PAM - Personalistika a mzdy", Function(l As tLicencie) l.AppPam, True, Function(p As ParamParEcoSun) VytvorPamTabView(p)),
        ("BI - Business intelligence", Function(l As tLicencie) l.AppBI, False, Nothing),
        ("ESC - Evidencia služobných ciest", Function(l As tLicencie) l.AppEsc, False, Nothing),
        ("CRM - Riadenie obchodu a vzťahov so zákazníkmi", Function(l As tLicencie) l.AppCrm, False, Nothing),
        ("PRO - Riadenie spoločnosti", Function(l As tLicencie) l.AppPro, False, Nothing),
        ("VTZ - Správa vyhradených technických zariadení", Function(l As tLicencie) l.AppVtz, False, Nothing),
        ("CMMS - Riadenie údržby strojov a zariadení", Function(l As tLicencie) l.AppCmms, False, Nothing)
    }

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akékoľvek inicializácie po volaní InitializeComponent().

        WizardControl1.Image = My.Resources.EcoSunDemo
        ' ImageLayout.Zoom scales the side image to the 480-pixel image width while keeping its
        ' proportions.
        With WizardControl1
            .Image = My.Resources.EcoSunDemo
            .ImageWidth = 480
            .ImageLayout = ImageLayout.Zoom
        End With

    End Sub

    Private Sub WizardNastavenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Every settings control the wizard creates receives this same object, so they all read
        ' the same licenses and organization; both read-only flags are off so the pages are
        ' editable.
        pParamParEcoSun = New ParamParEcoSun() With {
            .lNastaveniaLicencie = AplikaciaDataEcoSun.Licencie,
            .lOrganizacia = AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia,
            .ReadOnlyMod = False,
            .LicencieReadOnly = False
        }
        StartParam()
        ' Created after the parameter object and before any page, because the organization page is
        ' checked against it on the first Next.
        Kontroly = KontrolyStavuDatEcoSun.VytvorRegister(AplikaciaDataEcoSun)

        ' A single-page call returns the control itself with no tab strip, so the "ECO.VlastnaOrg"
        ' tag is dropped; NextClick therefore checks that area by name through SkontrolujOblast.
        orgControl = VytvorTabView(
            (New parGlobalneVlastnaOrg(pParamParEcoSun), "1. Daňový úrad", "ECO.VlastnaOrg")
        )
        orgControl.Dock = DockStyle.Fill

        WizardPageOrg.Controls.Add(orgControl)


        ' Built here once for the first display and rebuilt by ObnovLicencieControl after the
        ' organization page, so it reflects the organization chosen there.
        licencieControl = New parLicencieN(pParamParEcoSun) With {.Dock = DockStyle.Fill}
        Dim licencieTabControl = VytvorTabView(
            (licencieControl, "1. Licencie")
        )
        WizardPageImportOASIS.Controls.Add(licencieTabControl)

        ' Shared placeholder shown for modules that have no content factory or for a failed
        ' lookup; it stays in the panel permanently and is only toggled.
        lblNeimplementovane = New ObneDor.Fw.Win.bLabelControl With {
            .Dock = DockStyle.Fill,
            .Text = "Neimplementované",
            .Visible = False
        }
        pnlObsahModulu.Controls.Add(lblNeimplementovane)

        ' With no accept or cancel button and DialogResult None, neither Enter, Escape nor these
        ' buttons close the form by themselves; closing goes through the wizard's CancelClick and
        ' FinishClick handlers.
        CancelButton = Nothing
        AcceptButton = Nothing
        cmdZrusit.DialogResult = DialogResult.None
        cmdOK.DialogResult = DialogResult.None

        LayoutControlParametre.Visible = False
        ' The first fill uses the licenses as they are at load time; it is repeated after the
        ' license page is confirmed.
        NaplnComboModuly()
    End Sub

    'naplni combobox moduly podla licencie
    Private Sub NaplnComboModuly()

        ' Licenses are read again from the application data because the license page may have
        ' changed them.
        pParamParEcoSun.lNastaveniaLicencie = AplikaciaDataEcoSun.Licencie
        ' Cached contents were built for the previous licenses, for example the OASIS tabs include
        ' "6. Účtovanie" only when AppPU is set, so they are disposed rather than reused.
        ZahodObsahCache()

        Dim lic As tLicencie = pParamParEcoSun.lNastaveniaLicencie
        ' The flag is reset in Finally so an exception during filling cannot leave the selection
        ' handler muted; after the fill the handler is invoked once by hand to show the selected
        ' module.
        prebiehaNaplnanie = True
        Try
            BComboBoxModuly.Properties.Items.Clear()
            For Each modul In ModulyMap
                ' Each entry's predicate decides visibility; with AppPU set and NeplatcaDPH True
                ' only the "neplatca DPH" PU entry passes, so exactly one PU entry is listed.
                If modul.Funkcia(lic) Then BComboBoxModuly.Properties.Items.Add(modul.Item1)
            Next
            ' An empty list gets index -1, which later makes the handler exit with nothing but a
            ' hidden placeholder.
            BComboBoxModuly.SelectedIndex = If(BComboBoxModuly.Properties.Items.Count > 0, 0, -1)
        Finally
            prebiehaNaplnanie = False
        End Try
        ' Ručne spustíme event kvôli vykresleniu aktuálneho modulu
        BComboBoxEdit1_SelectedIndexChanged(BComboBoxModuly, EventArgs.Empty)
    End Sub

    Private Sub ZahodObsahCache()
        ' Všetky vytvorené obsahy sa uvoľnia a odstránia zo zobrazenia
        For Each entry In ObsahCache
            ' Removed from the panel before Dispose so the panel holds no disposed children.
            If pnlObsahModulu.Controls.Contains(entry.Value) Then
                pnlObsahModulu.Controls.Remove(entry.Value)
            End If
            entry.Value.Dispose()
        Next
        ObsahCache.Clear()
        ' Cleared because it would otherwise point at a control that has just been disposed.
        aktualneZobrazenyObsah = Nothing
    End Sub

    'zmena zobrazene komponenty podla vybraneho modulu
    Private Sub BComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BComboBoxModuly.SelectedIndexChanged
        ' Ignores selection changes raised while NaplnComboModuly is rebuilding the items.
        If prebiehaNaplnanie Then Exit Sub

        If aktualneZobrazenyObsah IsNot Nothing Then aktualneZobrazenyObsah.Visible = False
        lblNeimplementovane.Visible = False

        ' CStr of a missing selection yields Nothing, which the next check treats as "nothing to
        ' show".
        Dim kluczModul As String = CStr(BComboBoxModuly.SelectedItem)
        If String.IsNullOrEmpty(kluczModul) Then Exit Sub

        ' FirstOrDefault on a list of value tuples returns a default tuple whose Item1 is Nothing
        ' when no name matches, which the next line checks.
        Dim modul = ModulyMap.FirstOrDefault(Function(m) m.Item1 = kluczModul)
        ' Entries with VytvaratPrePrazdneLicencie False (JU, BI, ESC, CRM, PRO, VTZ, CMMS) have no
        ' factory, so they show the placeholder text instead.
        If modul.Item1 Is Nothing OrElse Not modul.VytvaratPrePrazdneLicencie Then
            lblNeimplementovane.Visible = True
        Else
            Dim ctrl As Control = ZiskajAleboVytvorObsah(modul)
            ' A cached control is added to the panel only on first use; after that it is just made
            ' visible again.
            If Not pnlObsahModulu.Controls.Contains(ctrl) Then
                pnlObsahModulu.Controls.Add(ctrl)
            End If
            ctrl.Visible = True
            ' Brings the chosen control above the placeholder and the other cached contents, which
            ' all fill the same panel.
            ctrl.BringToFront()
            aktualneZobrazenyObsah = ctrl
        End If
    End Sub

    ''' <summary>
    ''' Calls the module's factory only once per module name, so switching SHOP → PAM → SHOP shows
    ''' the same SHOP instance with any unsaved edits still in it.
    ''' </summary>
    Private Function ZiskajAleboVytvorObsah(modul As (Item1 As String, Funkcia As Func(Of tLicencie, Boolean), VytvaratPrePrazdneLicencie As Boolean, VytvorControl As Func(Of ParamParEcoSun, Control))) As Control
        If Not ObsahCache.ContainsKey(modul.Item1) Then
            Dim ctrl As Control = modul.VytvorControl(pParamParEcoSun)
            ctrl.Dock = DockStyle.Fill
            ObsahCache(modul.Item1) = ctrl
        End If
        Return ObsahCache(modul.Item1)
    End Function


    ' Vytvorenie jedného kontajnera pre tab
    Private Function VytvorTabView(ParamArray Stranky() As (Control As Control, Text As String)) As Control
        ' With one page the control is returned bare and its Text is not used; with several each
        ' control is docked into its own XtraTabPage.
        If Stranky.Length = 1 Then
            Return Stranky(0).Control
        End If

        Dim tabControl As New XtraTabControl With {.Dock = DockStyle.Fill}
        For Each s In Stranky
            Dim tabPage As New XtraTabPage With {.Text = s.Text}
            s.Control.Dock = DockStyle.Fill
            tabPage.Controls.Add(s.Control)
            tabControl.TabPages.Add(tabPage)
        Next

        Return tabControl
    End Function

    ''' <summary>
    ''' The Tag holds the name of the check area that SkontrolujAktualnyModul runs for that tab; an
    ''' empty Tag means the tab is not checked.
    ''' </summary>
    Private Function VytvorTabView(ParamArray Stranky() As (Control As Control, Text As String, Tag As String)) As Control
        ' As in the other overload, a single page loses its tab strip, so its Tag is also lost.
        If Stranky.Length = 1 Then
            Return Stranky(0).Control
        End If

        Dim tabControl As New XtraTabControl With {.Dock = DockStyle.Fill}
        For Each s In Stranky
            Dim tabPage As XtraTabPage = New XtraTabPage With {.Text = s.Text, .Tag = s.Tag}
            s.Control.Dock = DockStyle.Fill
            tabPage.Controls.Add(s.Control)
            tabControl.TabPages.Add(tabPage)
        Next

        Return tabControl
    End Function

    ''' <summary>
    ''' Uses two-field tuples, so the OASIS tabs carry no Tag and SkontrolujAktualnyModul runs no
    ''' checks for them.
    ''' </summary>
    Private Function VytvorOasisTabView(p As ParamParEcoSun) As Control
        Dim stranky As New List(Of (Control As Control, Text As String))
        stranky.Add((New parFENREVELModuly(p), "1. Moduly"))
        stranky.Add((New parOasis(p), "2. Všeobecné nastavenia"))
        stranky.Add((New parOasisOdbyt(p), "3. Odbyt"))
        stranky.Add((New parOasisNakup(p), "4. Nákup"))
        stranky.Add((VytvorGridTypDokladu(p), "5. Typy dokladov"))
        ' The accounting tab is added only when the PU license is present, which is why the module
        ' cache is discarded when licenses are re-read.
        If p.lNastaveniaLicencie.AppPU Then stranky.Add((New parOasisUctovanie(p), "6. Účtovanie"))

        Return VytvorTabView(stranky.ToArray)
    End Function

    Private Function VytvorShopTabView(p As ParamParEcoSun) As Control
        Dim stranky As New List(Of (Control As Control, Text As String, Tag As String))
        stranky.Add((New parShop(p), "1. Shop", "SHOP.Shop"))
        stranky.Add((New parShopPredaj(p), "2. Predaj", "SHOP.Predaj"))
        stranky.Add((New parShopUzavierkaDenna(p), "3. Denná uzávierka", "SHOP.UzavierkaDenna"))
        ' The grid tabs get an empty Tag, so only the first three SHOP tabs are checked.
        stranky.Add((VytvorGridFiskalnePokladne(p), "4. Fiškálne pokladne", ""))
        stranky.Add((VytvorGridDruhyPlatidiel(p), "5. Druhy platieb", ""))
        Return VytvorTabView(stranky.ToArray)
    End Function

    Private Function VytvorPuTabView(p As ParamParEcoSun, jePlatcaDPH As Boolean) As Control
        Dim stranky As New List(Of (Control As Control, Text As String, Tag As String))
        ' Taxpayer and non-taxpayer variants differ only by the DPH return and DPH reduction tabs;
        ' the remaining tabs are renumbered, for example "Evidencia majetku" becomes 4 instead of
        ' 6.
        If jePlatcaDPH Then
            stranky.Add((VytvorGridPokladna(p), "1. Pokladňa", ""))
            stranky.Add((VytvorGridBanka(p), "2. Banka", ""))
            stranky.Add((New parPU(p), "3. Nastavenia účtovania", ""))
            stranky.Add((VytvorGridDphVykaz(p), "4. Daňové priznanie", ""))
            stranky.Add((New parPuDPH(p), "5. Krátenie DPH", ""))
            stranky.Add((New parPuMajetok(p), "6. Evidencia majetku", ""))
            stranky.Add((New parPuSpecialne(p), "7. Špeciálne", ""))
        Else
            stranky.Add((VytvorGridPokladna(p), "1. Pokladňa", ""))
            stranky.Add((VytvorGridBanka(p), "2. Banka", ""))
            stranky.Add((New parPU(p), "3. Nastavenia účtovania", ""))
            stranky.Add((New parPuMajetok(p), "4. Evidencia majetku", ""))
            stranky.Add((New parPuSpecialne(p), "5. Špeciálne", ""))
        End If


        Return VytvorTabView(stranky.ToArray)
    End Function

    Private Function VytvorPamTabView(p As ParamParEcoSun) As Control
        Dim stranky As New List(Of (Control As Control, Text As String, Tag As String))
        stranky.Add((New parPamPlanKal(p), "1. Kalendáre", ""))
        ' Only tabs with a non-empty Tag here (Nastavenia, Rozsirene, SocialnyFond, Uzivatel) take
        ' part in the Next checks.
        stranky.Add((New parPamNastavenia(p), "2. Nastavenia", "PAM.Nastavenia"))
        stranky.Add((New parPamRozsirene(p), "3. Rozšírené nastav.", "PAM.Rozsirene"))
        stranky.Add((New parPamSocialnyFond(p), "4. Sociálny fond", "PAM.SocialnyFond"))
        stranky.Add((New parPamStatistiky(p), "5. Štatistiky", ""))
        stranky.Add((New parPamNastavenieUzivatel(p), "6. Uživateľské nastavenie", "Pam.Uzivatel"))
        stranky.Add((VytvorGridPracovneFunkcie(p), "6. Prac. funkcie", ""))
        ' These grids receive False for prilohyViditelnost instead of the default True.
        stranky.Add((VytvorGridZdravPoistovna(p, False), "7. Zdrav. poisť.", ""))
        stranky.Add((VytvorGridSocPoistovna(p, False), "8. Soc. poisť.", ""))
        stranky.Add((VytvorGridDDS(p, False), "9. DDS", ""))
        stranky.Add((VytvorGridCisHB(p), "10. Homebanking", ""))
        stranky.Add((VytvorGridDanovyUrad(p, False), "11. Daňové úrady", ""))
        stranky.Add((VytvorGridHS(p), "12. Hosp. strediská", ""))

        Return VytvorTabView(stranky.ToArray)
    End Function


#Region "Grid metody"
    ''' <summary>
    ''' The grid helpers delegate to the module bridges on MostikyWinEcosun.Instance, passing
    ''' AplikaciaWin; the p argument is not passed on.
    ''' </summary>
    Private Function VytvorGridFiskalnePokladne(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikFenrevel.VytvorGridFiskalnePokladne(AplikaciaWin)
    End Function

    Private Function VytvorGridDruhyPlatidiel(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikFenrevel.VytvorGridDruhyPlatidiel(AplikaciaWin)
    End Function
    Private Function VytvorGridTypDokladu(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikFenrevel.VytvorGridTypDokladu(AplikaciaWin)
    End Function
    Private Function VytvorGridPokladna(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPu.VytvorGridPokladna(AplikaciaWin)
    End Function
    Private Function VytvorGridBanka(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPu.VytvorGridBanka(AplikaciaWin)
    End Function
    Private Function VytvorGridDphVykaz(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPu.VytvorGridDphVykaz(AplikaciaWin)
    End Function
    Private Function VytvorGridPlanovacieKalendare(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridPlanovacieKalendare(AplikaciaWin)
    End Function
    Private Function VytvorGridPracovneFunkcie(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridPracovneFunkcie(AplikaciaWin)
    End Function
    Private Function VytvorGridZdravPoistovna(p As ParamParEcoSun, Optional prilohyViditelnost As Boolean = True) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridZdravPoistovna(AplikaciaWin, prilohyViditelnost)
    End Function
    Private Function VytvorGridSocPoistovna(p As ParamParEcoSun, Optional prilohyViditelnost As Boolean = True) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridSocPoistovna(AplikaciaWin, prilohyViditelnost)
    End Function
    Private Function VytvorGridDanSadzba(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridDanSadzba(AplikaciaWin)
    End Function
    Private Function VytvorGridOdborovyZvaz(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridOdborovyZvaz(AplikaciaWin)
    End Function
    Private Function VytvorGridOrganizaciaPam(p As ParamParEcoSun) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridOrganizaciaPam(AplikaciaWin)
    End Function
    Private Function VytvorGridDDS(p As ParamParEcoSun, Optional prilohyViditelnost As Boolean = True) As Control
        Return MostikyWinEcosun.Instance.MostikPam.VytvorGridDDS(AplikaciaWin, prilohyViditelnost)
    End Function
    Private Function VytvorGridCisHB(p As ParamParEcoSun) As Control
        Return VytvorEmbedovanyGrid(Of GridCisHB)(AplikaciaWin)
    End Function

    ''' <summary>
    ''' Built directly instead of through VytvorEmbedovanyGrid because its constructor takes the
    ''' extra prilohyViditelnost argument.
    ''' </summary>
    Private Function VytvorGridDanovyUrad(p As ParamParEcoSun, Optional prilohyViditelnost As Boolean = True) As Control
        Dim grid As New GridDanovyUrad(AplikaciaWin, New GridFormParametre, prilohyViditelnost)
        ' A form can be placed inside another control only when TopLevel is False; Show is still
        ' needed because the embedded form stays invisible until shown.
        grid.TopLevel = False
        grid.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        grid.Dock = DockStyle.Fill
        grid.Show()
        Return grid
    End Function
    Private Function VytvorGridHS(p As ParamParEcoSun) As Control
        Return VytvorEmbedovanyGrid(Of GridHS)(AplikaciaWin)
    End Function

    Private Function VytvorEmbedovanyGrid(Of T As {bXtraForm})(aplikaciaWin As AplikaciaWin) As Control
        ' Activator.CreateInstance needs a public constructor of T taking (AplikaciaWin,
        ' GridFormParametre); without one the call fails at run time, not at compile time.
        Dim grid As T = CType(Activator.CreateInstance(GetType(T), aplikaciaWin, New GridFormParametre), T)
        grid.TopLevel = False
        grid.FormBorderStyle = FormBorderStyle.None
        grid.Dock = DockStyle.Fill
        grid.Show()
        Return grid
    End Function
#End Region

    ''' <summary>
    ''' Overridden with an empty body, so nothing runs when this method is invoked on the wizard.
    ''' </summary>
    Public Overrides Sub NastavViditelnostStromu()

    End Sub
    Private Sub WizardControl1_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        ' On the module page the default move is always suppressed; the wizard jumps to
        ' WizardPage2 only when the tagged tabs of the shown module pass their checks.
        If e.Page Is pnlObsahModulu Then
            e.Handled = True
            If Not SkontrolujAktualnyModul() Then Exit Sub
            WizardControl1.SelectedPage = WizardPage2
        End If
        ' A failed "ECO.VlastnaOrg" check keeps the wizard on the page; a passed one rebuilds the
        ' license control so it sees the organization just saved.
        If e.Page Is WizardPageOrg Then
            If Not SkontrolujOblast("ECO.VlastnaOrg") Then
                e.Handled = True
                Exit Sub
            End If
            ObnovLicencieControl()
        End If
        ' A valid license page refills the module list, which re-reads the licenses and discards
        ' the cached module contents.
        If e.Page Is WizardPageImportOASIS Then
            If licencieControl.Validator() Then
                NaplnComboModuly()
            Else
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub WizardControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        If e.Page Is pnlObsahModulu Then
            ' Makes sure a module is selected whenever the module page is entered, for example
            ' when the list was filled while empty and later gained items.
            If BComboBoxModuly.Properties.Items.Count > 0 AndAlso BComboBoxModuly.SelectedIndex < 0 Then
                BComboBoxModuly.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub WizardControl1_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        ' The first Cancel does not close the wizard but moves to the completion page; Cancel
        ' there closes it only if MozemUkoncitSprievodcu allows it, otherwise the wizard returns
        ' to WizardPage2.
        If Not WizardControl1.SelectedPage Is CompletionWizardPage1 Then
            e.Cancel = True
            WizardControl1.SelectedPage = CompletionWizardPage1
        Else
            If Not MozemUkoncitSprievodcu() Then
                e.Cancel = True
                WizardControl1.SelectedPage = WizardPage2
            End If
        End If
    End Sub

    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        ' Same rule as Cancel on the completion page: a refused finish cancels closing and goes
        ' back to WizardPage2.
        If Not MozemUkoncitSprievodcu() Then
            e.Cancel = True
            WizardControl1.SelectedPage = WizardPage2
        End If
    End Sub

#Region "Obsluha kontrol"
    Private Function SkontrolujAktualnyModul() As Boolean
        ' Only tabbed content is checked; single-page content or the placeholder always passes.
        Dim taby = TryCast(aktualneZobrazenyObsah, XtraTabControl)
        If taby Is Nothing OrElse Kontroly Is Nothing Then Return True

        Dim kontext = New KontrolaStavuDatKontext(AplikaciaDataEcoSun.Nastavenia.Uow)
        Dim vsetkyVysledky = New List(Of KontrolaStavuDatVysledok)()
        Dim prvaPadnutaZalozka As XtraTabPage = Nothing

        ' Every tagged tab is checked and all results are collected, but only the first tab with a
        ' critical result is selected; if "2. Predaj" fails in SHOP, that tab is shown and the
        ' message summarises all three checked SHOP tabs.
        For Each stranka As XtraTabPage In taby.TabPages
            Dim oblast = TryCast(stranka.Tag, String)
            If String.IsNullOrEmpty(oblast) Then Continue For

            Dim vysledky = Kontroly.Spusti(kontext, oblast)
            vsetkyVysledky.AddRange(vysledky)

            If prvaPadnutaZalozka Is Nothing AndAlso vysledky.MaKriticke() Then
                prvaPadnutaZalozka = stranka
            End If
        Next

        If prvaPadnutaZalozka IsNot Nothing Then
            taby.SelectedTabPage = prvaPadnutaZalozka
            ObneDor.Fw.Win.Info.Vystraha({"Nastavenia nie sú kompletné:", vsetkyVysledky.Suhrn()})
            Return False
        End If

        Return True
    End Function

    Private Function SkontrolujOblast(oblast As String) As Boolean
        ' With no register or no area name there is nothing to check, so the page passes.
        If Kontroly Is Nothing OrElse String.IsNullOrEmpty(oblast) Then Return True
        Dim kontext = New KontrolaStavuDatKontext(AplikaciaDataEcoSun.Nastavenia.Uow)
        Dim vysledky = Kontroly.Spusti(kontext, oblast)
        If vysledky.MaKriticke() Then
            ObneDor.Fw.Win.Info.Vystraha({"Nastavenia nie sú kompletné:", vysledky.Suhrn()})
            Return False
        End If
        Return True
    End Function

    Private Sub ObnovLicencieControl()
        pParamParEcoSun.lOrganizacia = AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia

        If licencieControl IsNot Nothing Then
            ' Clearing the page removes the old tab view or control before the old license control
            ' is disposed and replaced.
            WizardPageImportOASIS.Controls.Clear()
            licencieControl.Dispose()
        End If

        licencieControl = New parLicencieN(pParamParEcoSun) With {.Dock = DockStyle.Fill}
        Dim licencieTabControl = VytvorTabView(
            (licencieControl, "1. Licencie")
        )
        WizardPageImportOASIS.Controls.Add(licencieTabControl)
    End Sub

    Private Function MozemUkoncitSprievodcu() As Boolean

        If Kontroly Is Nothing Then Return True

        Dim kontext = New KontrolaStavuDatKontext(AplikaciaDataEcoSun.Nastavenia.Uow)
        ' Runs the register with Nothing as the area instead of a single area name; on critical
        ' results the user's Yes/No answer decides whether the wizard may close.
        Dim vysledky = Kontroly.Spusti(kontext, Nothing)

        If vysledky.MaKriticke() Then
            Dim pokracovat = ObneDor.Fw.Win.Info.Yn(True, {
                    "Nastavenia ešte nie sú kompletné:",
                    vysledky.Suhrn(),
                    "",
                    "Chcete sprievodcu napriek tomu ukončiť?"
                })
            Return pokracovat
        End If

        Return True
    End Function
#End Region
End Class
