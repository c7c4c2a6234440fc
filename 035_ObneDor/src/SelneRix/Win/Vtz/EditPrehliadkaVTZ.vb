' Edits one inspection record that belongs to a device or an organization. A header sub-form is
' bound when the form is constructed, while the pages of two tab controls get their panels and
' bindings only when each page is initialized. A new record takes its equipment kind, its device
' link, its organization and its Prevadzka from the parent object. The performance button toggles
' Dokoncene, and OznaceniePrehliadky and NastavDokoncenie keep the header, the performer fields
' and the button text in line with that flag. Before saving, the form fills task fields, appends a
' note to the device's items once, pushes the overall result onto the device, moves due dates of
' superseded inspections and prepares the reminder.
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Win.AplikaciaWin
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports System.Linq.Expressions
Imports Microsoft.VisualBasic.Devices
Imports System.Windows.Forms

Namespace SelneRix.Win.Vtz

Partial Public Class EditPrehliadkaVTZ
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base form's EditObject; every member below reads and writes the inspection
    ''' through it, so EditObject must hold a tPrehliadka or the DirectCast throws.
    ''' </summary>
    Public ReadOnly Property EditObjectPrehliadka As ObneDor.EcoSun.Data.tPrehliadka
        Get
            Return DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPrehliadka)
        End Get
    End Property

    ''' <summary>
    ''' Resolves the equipment kind. The record's own DruhVtz wins when it has a value whose string
    ''' form is not "0". Otherwise a parent that is not a tOrganizacia supplies it, and with no
    ''' parent or an organization parent the result is 0. For example, a new record still at 0,
    ''' opened under a device with DruhVtz 30, yields 30. Any parent that is not a tOrganizacia must
    ''' be a tZariadenie, or the cast throws.
    ''' </summary>
    Public ReadOnly Property DruhVtz As ObneDor.EcoSun.Data.EnumDruhVTZ
        Get
            If DataSpolFun.MaHodnotu(EditObjectPrehliadka.DruhVtz) AndAlso EditObjectPrehliadka.DruhVtz.ToString <> "0" Then
                Return EditObjectPrehliadka.DruhVtz
            ElseIf Me.ParentObject IsNot Nothing AndAlso Me.ParentObject.GetType IsNot GetType(ObneDor.EcoSun.Data.tOrganizacia) Then
                Return DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZariadenie).DruhVtz
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' The seven panels are created together with the form, before any tab page exists, so Load,
    ''' BeforeSave and the handlers can reach their controls even when a tab was never opened.
    ''' WithEvents lets the Handles clauses below subscribe to the panels' custom events.
    ''' </summary>
    Private WithEvents panelVykonaniePrehliadky As subFormVykonaniePrehliadky = New subFormVykonaniePrehliadky
    Private WithEvents panelOdstranenieNedostatkov As subFormOdstranenieNedostatkov = New subFormOdstranenieNedostatkov
    Private WithEvents panelReviznaSprava As subFormReviznaSprava = New subFormReviznaSprava
    Private WithEvents panelFakturacia As subFormFakturacia = New subFormFakturacia
    Private WithEvents panelVykonyPrac As subFormVykonyPrac = New subFormVykonyPrac
    Private WithEvents panelPrace As uPanelGridPraca = New uPanelGridPraca
    Private WithEvents panelNedostatky As uPanelGridNedostatok = New uPanelGridNedostatok


    ''' <summary>
    ''' Parameterless constructor used by the designer; the licence check runs only outside design
    ''' mode, and no record-dependent setup happens here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode = False Then
            Me.InitLicense()
        End If

    End Sub

    ''' <summary>
    ''' Runtime constructor. The base constructor receives the parameters first, and everything
    ''' after it reads EditObject and ParentObject, so InitializeComponent, InitProperties and the
    ''' new-record linking must stay after MyBase.New.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        If Systemove.IsDesignMode = False Then
            ' The title and bindings are set before the licence check, and only outside design
            ' mode, since they need a live unit of work and edit object.
            Me.InitProperties()

            Me.InitLicense()
        End If

        ' Header bar colour is shared with other inspection forms through the data-layer
        ' constants.
        Me.BarBackgroundColor = ObneDor.EcoSun.Data.Konstanty.BackColorPrehliadka

        'Vyplnit datove premenne nove vytvoreneho zaznamu
        If Me.EditObjectPrehliadka.Zariadenie Is Nothing AndAlso Me.ParentObject IsNot Nothing AndAlso Me.EditObjectPrehliadka.NovyZaznam Then
            Me.EditObjectPrehliadka.Zariadenie = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZariadenie)
            ' Select Case compares Type objects for equality, so a subclass of one of these types
            ' matches no case.
            Select Case Me.ParentObject.GetType
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieElektricke)
                    Me.EditObjectPrehliadka.ZariadenieElektricke = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieElektricke)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieDraha)
                    Me.EditObjectPrehliadka.ZariadenieDraha = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieDraha)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieHydrant)
                    Me.EditObjectPrehliadka.ZariadenieHydrant = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieHydrant)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieKalibracia)
                    Me.EditObjectPrehliadka.ZariadenieKalibracia = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieKalibracia)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieNezaradene)
                    Me.EditObjectPrehliadka.ZariadenieNezaradene = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieNezaradene)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadeniePHP)
                    Me.EditObjectPrehliadka.ZariadeniePHP = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadeniePHP)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadeniePlynove)
                    Me.EditObjectPrehliadka.ZariadeniePlynove = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadeniePlynove)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieTlakove)
                    Me.EditObjectPrehliadka.ZariadenieTlakove = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieTlakove)
                Case GetType(ObneDor.EcoSun.Data.tVtzZariadenieZdvihacie)
                    Me.EditObjectPrehliadka.ZariadenieZdvihacie = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzZariadenieZdvihacie)
                Case GetType(ObneDor.EcoSun.Data.tVtzPoziarnyUzaver)
                    Me.EditObjectPrehliadka.PoziarnyUzaver = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tVtzPoziarnyUzaver)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Hands the licence check for inspection records to the shared application helper, together
    ''' with this form's unit of work and the form itself.
    ''' </summary>
    Private Sub InitLicense()
        If Not AplikaciaWin.SpolocneAppWin.LicenciaPocet(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPrehliadka), String.Empty, Me, "AppVtzDemo", 50, Nothing) Then Exit Sub
    End Sub

    ''' <summary>
    ''' Prepares the header sub-form: the window title, the bindings of the planning fields and
    ''' lookups, then the header caption. The title becomes "Prehliadka k " plus the device's
    ''' CelyNazov when the parent is a tZariadenie, for example "Prehliadka k Kotol 2", and plain
    ''' "Prehliadka" otherwise.
    ''' </summary>
    Private Sub InitProperties()
        Dim strZariadenie As String = If(TypeOf Me.ParentObject Is ObneDor.EcoSun.Data.tZariadenie, " k " & DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZariadenie)?.CelyNazov, "")
        Me.Text = "Prehliadka" & strZariadenie
        ' oPomocnyObjekt receives the resolved equipment kind before the lookups are bound; the
        ' inspection-type lookup further down filters on the same DruhVtz value.
        oPomocnyObjekt = DruhVtz

        'Datum planovaneho vykonu prehliadky
        Me.BindXpoTextEdit(SubFormPrehliadka1.BDateEditDatumPlan, "Termin")

        ' The responsible-person lookup lists only valid users, narrowed further by the criteria
        ' built from the global VtzZodpovedni setting.
        Dim crlZodpovedni As CriteriaOperator = DataSpolfunSelneRix.DajCriteriaZodpovedni(DirectCast(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, crlZodpovedni), "Zodpovedny!", "LoginMeno")

        'Kalendar, Pripomienka
        Me.BindXpoCheckEdit(SubFormPrehliadka1.BCheckEditKalendar, "Kalendar")
        Me.BindXpoCheckEdit(SubFormPrehliadka1.BCheckEditPripomienka, "JePripomienka")
        ' Bound directly through WinForms rather than a BindXpo helper; OnPropertyChanged pushes
        ' each change of the duration into PripomienkaTrvanie at once instead of on validation.
        SubFormPrehliadka1.DurationEditPrehliadka.DataBindings.Add(New Binding("EditValue", Me.EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))

        ' Inspection types are limited to those whose DruhVtz equals the form's resolved kind, so
        ' a form that resolves to 0 offers only types stored with 0.
        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDruhPrehliadky), CriteriaOperator.Parse("DruhVtz = ? ", Me.DruhVtz)), "DruhPrehliadky!", "Nazov")

        Me.BindXpoLookup(SubFormPrehliadka1.BLookUpEditXnoVykonavatel, "Vykonavatel", New XPCollectionSun(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tVykonavatelPrehliadky)), "VykonavatelPrehliadky!", "Vykonavatel")

        Me.BindXpoTextEdit(SubFormPrehliadka1.BTextEditPopisPrehliadky, "PopisPrehliadky")

        ' Sets the header caption and the visibility of the performance fields from the record as
        ' it stands after the bindings above.
        OznaceniePrehliadky()
    End Sub

    ''' <summary>
    ''' Binds the performance panel. It is called from PageInit of the second tab control after the
    ''' panel is attached to its page, not from the constructor.
    ''' </summary>
    Private Sub InitVykonaniePrehliadky()

        'Platni pouzivatelia systemu
        Dim zoznamUzivatelov = Me.GetQuery(Of ObneDor.Fw.Data.tUzivatel)().Where(Function(uziv) uziv.Neplatny = False)

        ' Users are limited to those not marked Neplatny, and persons to those with a non-empty
        ' surname; both stay queries and are filtered further before binding.
        Dim zoznamOsob = Me.GetQuery(Of ObneDor.EcoSun.Data.tOsoba)().Where(Function(os) Not String.IsNullOrEmpty(os.Priezvisko))

        With DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global
            ' Value 3 keeps only persons flagged as ReviznyTechnik; values other than 2 and 3
            ' leave the person list unfiltered.
            Select Case .SposobVykonavaniaPrehliadok
                Case 2  'Prehliadkovy technik vlastnej organizacie
                    zoznamOsob = zoznamOsob.Where(Function(x) x.Organizacia.Oid = .VlastnaOrganizacia.Oid)
                Case 3
                    zoznamOsob = zoznamOsob.Where(Function(x) x.ReviznyTechnik = True)
            End Select
        End With

        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BDateEditDatumVykonania, "Datum")

        ' Both performer lookups are bound. OznaceniePrehliadky and NastavDokoncenie decide which
        ' of the two layout items is visible: the user login when SposobVykonavaniaPrehliadok is
        ' 0, and the person otherwise.
        Me.BindSearchLookUpEditLinq(panelVykonaniePrehliadky.BSearchLookUpEditLinqVykonal, "LoginMeno", zoznamUzivatelov, "Vykonal!", {"LoginMeno", "Priezvisko", "Meno"}, 750, 0)
        Me.BindSearchLookUpEditLinq(panelVykonaniePrehliadky.BSearchLookUpEditLinqVykonalOsoba, "CeleMeno", zoznamOsob, "VykonalOsoba!", {"PriezviskoMenoTitul", "Organizacia.Nazov"}, 750, 0)

        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BTextEditPritomny, "Pritomny")

        Me.BindXpoLookup(panelVykonaniePrehliadky.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tStavZariadenia)), "StavZariadenia!", "Nazov")

        ' The radio group is not data-bound; its index is derived from two flags, and Vyradene
        ' takes precedence. Vyradene true gives 2, otherwise VyhovujePrevadzke false gives 1,
        ' otherwise 0; for example, Vyradene false with VyhovujePrevadzke true selects 0. The
        ' ZmenaCelkovehoStavu handler below applies the same mapping in the other direction.
        Dim lRadioVyhovuje1 As Boolean = Me.EditObjectPrehliadka.Vyradene
        Dim lRadioVyhovuje As Boolean = Me.EditObjectPrehliadka.VyhovujePrevadzke

        If lRadioVyhovuje1 = True Then
            panelVykonaniePrehliadky.BRadioGroupCelkovyStav.SelectedIndex = 2
        Else
            If lRadioVyhovuje = False Then
                panelVykonaniePrehliadky.BRadioGroupCelkovyStav.SelectedIndex = 1
            Else
                panelVykonaniePrehliadky.BRadioGroupCelkovyStav.SelectedIndex = 0
            End If
        End If


        Me.BindXpoTextEdit(panelVykonaniePrehliadky.BTextEditPopisStavu, "PopisStavu")

    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name, and the caller passes that field. Only the
    ''' two counters are bound; the deficiency grid handlers further down refresh their editor
    ''' values.
    ''' </summary>
    Private Sub InitOdstranenieNedostatkov(ByVal panelOdstranenieNedostatkov As subFormOdstranenieNedostatkov)

        Me.BindXpoTextEdit(panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov, "PocetNedostatkov")
        Me.BindXpoTextEdit(panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov, "PocetOdstranenychNedostatkov")

    End Sub

    ''' <summary>
    ''' The report-type radio group binds its SelectedIndex to TypReviznejSpravy through
    ''' EditCollection rather than EditObject, with formatting enabled.
    ''' </summary>
    Private Sub InitReviznaSprava(ByVal panelReviznaSprava As subFormReviznaSprava)

        panelReviznaSprava.BRadioGroupTypRevSpravy.DataBindings.Add(New Binding("SelectedIndex", EditCollection, "TypReviznejSpravy", True))

        Me.BindXpoTextEdit(panelReviznaSprava.BTextEditKlucoveSlovo, "KlucoveSlovo")
        Me.BindXpoTextEdit(panelReviznaSprava.BTextEditCisloReviznejSpravy, "CisloRevSpravy")

        Me.BindXpoCheckEdit(panelReviznaSprava.BCheckEditKopirovPredch, "KopirovatRevSpravu")

    End Sub

    ''' <summary>
    ''' Binds the invoicing fields; which of them are visible is decided by NastavFakturaciu from
    ''' the Fakturacia check box.
    ''' </summary>
    Private Sub InitFakturacia(ByVal panelFakturacia As subFormFakturacia)

        Me.BindXpoCheckEdit(panelFakturacia.BCheckEditFakturacia, "Fakturacia")
        Me.BindXpoTextEdit(panelFakturacia.BTextEditCisloFaktury, "CisloFaktury")
        Me.BindXpoTextEdit(panelFakturacia.BCalcEditCena, "Cena")
        Me.BindXpoTextEdit(panelFakturacia.BMemoEditPoznamka, "FakturaciaPoznamka")

    End Sub

    ''' <summary>
    ''' Binds the work-output panel. The two calculated fields get a display mask with a literal
    ''' space in the digit pattern and up to two decimals, so 1234.5 is shown as 1 234.5. The
    ''' panelPrace grid handlers overwrite their editor values.
    ''' </summary>
    Private Sub InitVykonyPrac(ByVal panelVykonyPrac As subFormVykonyPrac)

        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPocetRevidovanychKusov, "PocetRevidovanychKusov")

        Me.BindXpoCheckEdit(panelVykonyPrac.BCheckEditPrvaPrehliadka, "PrvaPrehliadka")

        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPracaSpoluHod, "PracaSpoluHod")
        panelVykonyPrac.BCalcEditPracaSpoluHod.Properties.Mask.UseMaskAsDisplayFormat = True
        panelVykonyPrac.BCalcEditPracaSpoluHod.Properties.Mask.EditMask = "### ##0.##"

        Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPracaSpoluKsZaHod, "PracaSpoluKsZaHod")
        panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.Properties.Mask.UseMaskAsDisplayFormat = True
        panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.Properties.Mask.EditMask = "### ##0.##"

    End Sub

    ''' <summary>
    ''' Page visibility of the first tab control follows application module settings; both
    ''' measurement pages depend on the same VtzModulyMerania switch.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        Me.BXtraTabPageVykazPrac.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyVykazyPrac")
        Me.BXtraTabPageNedostatky.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyNedostatky")
        Me.BXtraTabPageMerania.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyMerania")
        Me.BXtraTabPageMeraniaRozvadzac.Visibility = Me.AplikaciaData.DajViditelnost("VtzModulyMerania")

    End Sub

    ''' <summary>
    ''' Builds the content of a page of the first tab control when that page is initialized, matched
    ''' by page name. Most pages get a new grid panel bound as a child editor of the inspection
    ''' through the named collection. panelPrace and panelNedostatky are the form's fields, so their
    ''' grid events reach the handlers below.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        Select Case page.Name

            Case Me.BXtraTabPagePolozkyZariadenia.Name
                'Polozky Zariadenia
                Dim lPanel As New uPanelGridPolozkyZariadenia

                page.AddPanel(lPanel, LayNew)

                ' Device items come from the inspection's device, or from the parent when the
                ' inspection has none yet; in that case the parent must be a tZariadenie for the
                ' cast.
                Dim lPar As ObneDor.EcoSun.Data.tZariadenie = Me.EditObjectPrehliadka.Zariadenie

                If lPar Is Nothing Then
                    lPar = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZariadenie)
                End If

                lPanel.InitAsChildEdit(lPar, "Polozky", Nothing, Me.AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPageVykazPrac.Name
                ' "Výkaz prác"

                page.AddPanel(panelPrace, LayNew)
                panelPrace.InitAsChildEdit(Me.EditObject, "Prace", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPageNedostatky.Name
                ' "Nedostatky"

                panelNedostatky.Name = "uPanelGridNedostatok_Polozky"
                panelNedostatky.DC_Postfix = "Polozky"

                page.AddPanel(panelNedostatky, LayNew)
                panelNedostatky.InitAsChildEdit(Me.EditObject, "Nedostatky", Nothing, Me.AplikaciaWin, True, Nothing, True)

            ' Both measurement pages use uPanelGridMeranie and differ only in the bound
            ' collection, Veliciny versus MeraniaRozvadzaca.
            Case Me.BXtraTabPageMerania.Name

                Dim pnl As New uPanelGridMeranie

                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(Me.EditObject, "Veliciny", Nothing, Me.AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPageMeraniaRozvadzac.Name

                Dim pnl As New uPanelGridMeranie

                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(Me.EditObject, "MeraniaRozvadzaca", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case Me.BXtraTabPageKontroly.Name
                Dim pnl As New uPanelGridKontrola

                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(Me.EditObject, "Kontroly", Nothing, Me.AplikaciaWin, True, Nothing, True)
            Case Me.BXtraTabPagePrilohy.Name
                Dim pnl As New uPanelGridFileSelneRix

                page.AddPanel(pnl, LayNew)
                pnl.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)
            ' Notes are a rich-text panel, added as a user control and bound to the inspection's
            ' Poznamka property.
            Case Me.BXtraTabPagePoznamky.Name
                Dim pnl As New Fw.Win.RTFpanel

                page.AddUserControl(pnl, Nothing)
                BindXpoRtfPanel(pnl, "Poznamka")

        End Select

    End Sub

    ''' <summary>
    ''' The invoicing page is hidden whenever the current user's ZobrazitCenyVTZ access is Nevidi;
    ''' only otherwise does it follow the VtzModulyFakturacia module switch.
    ''' </summary>
    Private Sub BXtraTabControl2_InitVisibility(ByVal tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl2.InitVisibility
        BXtraTabPageOdstranenieNedostatkov.Visibility = AplikaciaData.DajViditelnost("VtzModulyNedostatky")
        BXtraTabPageReviznaSprava.Visibility = AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy")

        If AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = Fw.Data.ePristup.Nevidi Then
            BXtraTabPageFakturacia.Visibility = False
        Else
            BXtraTabPageFakturacia.Visibility = AplikaciaData.DajViditelnost("VtzModulyFakturacia")
        End If
        BXtraTabPageVykonyPrac.Visibility = AplikaciaData.DajViditelnost("VtzModulyVykonyPrac")
    End Sub

    ''' <summary>
    ''' Each page of the second tab control gets its pre-created panel attached first and then bound
    ''' by the matching Init method.
    ''' </summary>
    Private Sub BXtraTabControl2_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles BXtraTabControl2.PageInit

        Select Case page.Name

            Case Me.BXtraTabPageVykonaniePrehliadky.Name

                page.AddUserControl(panelVykonaniePrehliadky, Nothing)

                Me.InitVykonaniePrehliadky()

            Case Me.BXtraTabPageOdstranenieNedostatkov.Name

                page.AddUserControl(panelOdstranenieNedostatkov, Nothing)

                Me.InitOdstranenieNedostatkov(panelOdstranenieNedostatkov)

            Case Me.BXtraTabPageReviznaSprava.Name

                page.AddUserControl(panelReviznaSprava, Nothing)

                Me.InitReviznaSprava(panelReviznaSprava)

            Case Me.BXtraTabPageFakturacia.Name

                page.AddUserControl(panelFakturacia, Nothing)

                Me.InitFakturacia(panelFakturacia)

            Case Me.BXtraTabPageVykonyPrac.Name

                page.AddUserControl(panelVykonyPrac, Nothing)

                Me.InitVykonyPrac(panelVykonyPrac)

        End Select

    End Sub

    ''' <summary>
    ''' Copies ownership fields from the parent into the inspection. An organization parent, matched
    ''' by exact type, sets both Organizacia and OrganizaciaPrehliadky and ends here. Any other
    ''' parent is treated as a device: its organization fills both fields and its Prevadzka is
    ''' copied. A null value on the device leaves the inspection's field as it was.
    ''' </summary>
    Private Sub FieldsFromParentZariadenie()
        If Me.ParentObject IsNot Nothing AndAlso Me.ParentObject.GetType Is GetType(ObneDor.EcoSun.Data.tOrganizacia) Then
            Me.EditObjectPrehliadka.Organizacia = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tOrganizacia)
            Me.EditObjectPrehliadka.OrganizaciaPrehliadky = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tOrganizacia)

            Exit Sub
        End If

        ' The assignment converts ParentObject implicitly, so a parent that is neither an
        ' organization nor a tZariadenie fails here at run time.
        Dim lpar As ObneDor.EcoSun.Data.tZariadenie = Me.ParentObject

        If lpar Is Nothing Then Exit Sub
        If lpar.Organizacia IsNot Nothing Then
            Me.EditObjectPrehliadka.Organizacia = lpar.Organizacia
            Me.EditObjectPrehliadka.OrganizaciaPrehliadky = lpar.Organizacia
        End If
        If lpar.Prevadzka IsNot Nothing Then Me.EditObjectPrehliadka.Prevadzka = lpar.Prevadzka
    End Sub


    ''' <summary>
    ''' Order on load: new-record defaults first, then the deficiency call with the completion
    ''' state, then the invoicing layout, the header caption item and the report items.
    ''' </summary>
    Private Sub EditPrehliadky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.NovyZaznam()

        Me.NovyZaznamVNedostatkoch(Me.EditObjectPrehliadka.Dokoncene)

        ' The invoicing panel may not be bound yet, since its page binds on initialization; an
        ' empty EditValue converts to False, so the unchecked layout is shown.
        Me.NastavFakturaciu()

        ' The caption line with the composed title is shown only when the user's PruhNadpis
        ' setting is Zobrazit.
        If Me.AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = Fw.Data.ePruhNadpis.Zobrazit Then
            SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' For a device whose DruhVtz is 30, the copy and unlock items of the report panel are
        ' hidden; the same value 30 sends the report button down the PHP report path.
        If AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") = True Then

            If Not Me.EditObjectPrehliadka.Zariadenie Is Nothing AndAlso Me.EditObjectPrehliadka.Zariadenie.DruhVtz = 30 Then
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the task fields the inspection carries: the activity type looked up by the
    ''' STR_TypUlohyPrehliadkyVtz name, the task text from GetTitle and the task description from
    ''' PopisPrehliadky. BeforeSave calls it first, so these fields reflect the latest edits.
    ''' </summary>
    Private Sub NaplnPoliaUlohy()
        Me.EditObjectPrehliadka.PlanAktivita = DatoveFunkcieSelnerix.GetTypAktivityByNazov(ObneDor.EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz, Me.EditUnitOfWork, True)

        Me.EditObjectPrehliadka.Zadanie = Me.GetTitle
        Me.EditObjectPrehliadka.PopisUlohy = Me.EditObjectPrehliadka.PopisPrehliadky
    End Sub

    ''' <summary>
    ''' A new record gets DruhVtz from the resolved property, CelyDen set to True and the
    ''' parent-derived fields, and its report and unlock buttons are disabled. For an existing
    ''' record both buttons are enabled.
    ''' </summary>
    Private Sub NovyZaznam()

        If Me.EditMod = Fw.Win.EditMod.NovyZaznam Then
            'V novozalozenej prehliadke doplnim druh vtz podla parenta
            Me.EditObjectPrehliadka.DruhVtz = Me.DruhVtz

            Me.EditObjectPrehliadka.CelyDen = True

            Me.FieldsFromParentZariadenie()

            If panelReviznaSprava IsNot Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = False
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = False
            End If
        Else
            If panelReviznaSprava IsNot Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = True
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Composes the inspection title used for the header, the task text, the reminder and the
    ''' device item notes. With the Zaldera flag it is the organization name, a space and the
    ''' description. Otherwise up to six parts are read from the global settings VtzNazovPrehliadky1
    ''' to 6.
    ''' </summary>
    Private Function GetTitle() As String

        Dim dk As String = String.Empty

        Dim lZariadenie As ObneDor.EcoSun.Data.tZariadenie


        If Me.AplikaciaData.SpolocneAppData.Zaldera Then
            dk = If(Me.EditObjectPrehliadka?.PopisPrehliadky IsNot Nothing, Me.EditObjectPrehliadka.PopisPrehliadky, "")
            ' The null-conditional chain yields Nothing when there is no organization, which the
            ' If treats as False, so the description stands alone.
            If Me.EditObjectPrehliadka?.Organizacia?.Nazov.IsNotEmpty Then
                dk = Me.EditObjectPrehliadka.Organizacia.Nazov & " " & dk
            End If
        Else

            ' The device comes from the inspection or, failing that, from a tZariadenie parent.
            ' With neither, lZariadenie stays Nothing and the device-based parts add no text.
            If Me.EditObjectPrehliadka.Zariadenie IsNot Nothing Then

                lZariadenie = Me.EditObjectPrehliadka.Zariadenie

            ElseIf TypeOf (Me.ParentObject) Is ObneDor.EcoSun.Data.tZariadenie Then
                lZariadenie = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZariadenie)
            End If

            ' Each configured part is appended, followed by VtzOddelovacUdajov unless the part is
            ' Nič or it sits in the sixth slot. For example, with slot 1 Prehliadka, slot 2
            ' Názov_zariadenia, the other slots empty and a separator " - ", a device named Kotol
            ' gives "Prehliadka - Kotol - ". A part whose source is missing still adds the
            ' separator.
            For xx = 1 To 6
                Dim lValue As Object = DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & xx.ToString)

                If DataSpolFun.MaHodnotu(lValue) Then

                    Dim lUdaj As enumUdajePrehliadky = CType(lValue, enumUdajePrehliadky)

                    Select Case lUdaj
                        Case enumUdajePrehliadky.Prehliadka
                            dk = dk & "Prehliadka"
                        ' Appends the text form of the device's DruhVtz enum value.
                        Case enumUdajePrehliadky.Druh_VTZ
                            If Not lZariadenie Is Nothing Then
                                dk = dk & lZariadenie.DruhVtz.ToString
                            End If
                        ' A linked definition takes precedence: its type is used when set. When
                        ' the definition has no type, nothing is appended, with no fall back to
                        ' the inspection's own DruhPrehliadky. The performer part below follows
                        ' the same rule.
                        Case enumUdajePrehliadky.Druh_prehliadky

                            If Not Me.EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                                If Not Me.EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky Is Nothing Then
                                    dk = dk & Me.EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                                End If
                            ElseIf Not Me.EditObjectPrehliadka.DruhPrehliadky Is Nothing Then
                                dk = dk & Me.EditObjectPrehliadka.DruhPrehliadky.Nazov
                            End If

                        Case enumUdajePrehliadky.Vykonávateľ_prehliadky

                            If Not Me.EditObjectPrehliadka.DefiniciaPrehliadky Is Nothing Then
                                If Not Me.EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky Is Nothing Then
                                    dk = dk & Me.EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                                End If
                            ElseIf Not Me.EditObjectPrehliadka.VykonavatelPrehliadky Is Nothing Then
                                dk = dk & Me.EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                            End If

                        Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia
                            If Not lZariadenie Is Nothing Then
                                dk = dk & lZariadenie.EvidencneCislo
                            End If
                        Case enumUdajePrehliadky.Názov_zariadenia
                            If Not lZariadenie Is Nothing Then
                                dk = dk & lZariadenie.Nazov
                            End If
                        Case enumUdajePrehliadky.Organizácia
                            If Not lZariadenie Is Nothing Then
                                If lZariadenie.Organizacia IsNot Nothing Then
                                    dk = dk & lZariadenie.Organizacia.Nazov
                                End If
                            End If
                    End Select

                    If Not lUdaj = enumUdajePrehliadky.Nič AndAlso Not xx = 6 Then
                        dk = dk & DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VtzOddelovacUdajov
                    End If
                End If
            Next xx
        End If

        Return dk

    End Function

    ''' <summary>
    ''' Refreshes the header and the performance panel from the current Dokoncene value. When the
    ''' inspection is finished, the fields are shown, and SposobVykonavaniaPrehliadok picks the user
    ''' or the person performer item (0 means user). When it is not finished, only their contents
    ''' are hidden and Visibility stays as set before. Called from InitProperties, FormLoad and
    ''' Shown.
    ''' </summary>
    Public Sub OznaceniePrehliadky()

        SubFormPrehliadka1.LayoutControlItemOznaceniePrehliadky.Text = Me.GetTitle

        Dim pom = Me.EditObjectPrehliadka.Dokoncene

        panelVykonaniePrehliadky.LayoutControlItemDatumVykonania.ContentVisible = pom

        If pom Then
            If DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobVykonavaniaPrehliadok = 0 Then
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Else
            panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = pom
            panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = pom
        End If

        panelVykonaniePrehliadky.LayoutControlItemPritomny.ContentVisible = pom

        panelVykonaniePrehliadky.LayoutControlItemStav.ContentVisible = pom
        panelVykonaniePrehliadky.LayoutControlItemCelkovyStav.ContentVisible = pom
        panelVykonaniePrehliadky.LayoutControlItemPopisStavu.ContentVisible = pom

        ' The header status text, its colour, the separator label and the button caption all
        ' mirror Dokoncene; NastavDokoncenie sets the same values when it toggles the state.
        If Me.EditObjectPrehliadka.Dokoncene Then
            'Prehliadka bola vykonana.
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka je vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = System.Drawing.Color.Green
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = "/"

            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = True

            panelVykonaniePrehliadky.BSimpleButtonVykonatPrehliadku.Text = "Zrušiť vykonanie prehliadky"
        Else
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka ešte nebola vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = ""

            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = False

            panelVykonaniePrehliadky.BSimpleButtonVykonatPrehliadku.Text = "Vykonať prehliadku"

        End If

    End Sub
    ''' <summary>
    ''' The header is refreshed before the base form load runs.
    ''' </summary>
    Public Overrides Sub FormLoad()
        OznaceniePrehliadky()

        MyBase.FormLoad()
    End Sub

    ''' <summary>
    ''' Sets the reminder date and text. The user setting VtzPrehliadkyPripPocDniPred is the lead
    ''' time: a positive value is negated into an offset from Termin, and zero or a negative value
    ''' gives two days before. For example, 5 yields Termin minus 5 days. Both branches end with
    ''' PripomienkaTermin equal to Termin plus that offset.
    ''' </summary>
    Private Sub PripravPripomienku()
        Dim nud As Integer = DirectCast(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Uzivatel.VtzPrehliadkyPripPocDniPred
        ' Returns early when DataSpolFun.MaHodnotu reports a value for the duration editor, so
        ' neither the date nor the text is touched.
        If DataSpolFun.MaHodnotu(Me.SubFormPrehliadka1.DurationEditPrehliadka) Then Exit Sub ' zistenie ci je pripomienka zapnuta
        If nud > 0 Then
            nud = nud * -1
        Else
            nud = -2
        End If

        If EditObjectPrehliadka.PripomienkaTermin = Nothing Then
            EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(nud)
        Else
            ' Termin is read through a cast to tUloha, which must therefore succeed for every
            ' tPrehliadka; the assignment runs only when the stored date differs.
            If Not EditObjectPrehliadka.PripomienkaTermin = DirectCast(Me.EditObjectPrehliadka, ObneDor.EcoSun.Data.tUloha).Termin.AddDays(nud) Then
                EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(nud)
            End If
        End If


        ' An existing reminder text is kept; only a missing one is built from GetTitle wrapped in
        ' Title tags.
        If EditObjectPrehliadka.Pripomienka Is Nothing Then
            EditObjectPrehliadka.Pripomienka = "<Title>" & GetTitle() & "</Title>"
        End If
    End Sub

    ''' <summary>
    ''' Runs the save-time side effects in order: task fields, item notes, device state, the
    ''' PrehliadkaJedna call, superseded due dates, the reminder and the parent grid refresh. zmenal
    ''' is captured after the task fields but before the other steps, from whether the record is new
    ''' or Dokoncene or Datum changed. It is then passed to PosunTerminNahradenychPrehliadok. The
    ''' method always answers UlozitZaznam, so nothing here stops the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        NaplnPoliaUlohy()

        Dim zmenal = Me.EditObjectPrehliadka.NovyZaznam OrElse Me.EditObjectPrehliadka.PoleBoloZmenene("Dokoncene", Nothing) OrElse Me.EditObjectPrehliadka.PoleBoloZmenene("Datum", Nothing)

        ' The ZapisanyStavPoloziek flag makes the item note a one-time action: once
        ' ZapisStavPoloziek sets it, later saves of the finished inspection skip this step. A
        ' device without items gets no note, and the flag stays unset.
        If Me.EditObjectPrehliadka.Dokoncene AndAlso Not Me.EditObjectPrehliadka.ZapisanyStavPoloziek Then
            'Pri dokonceni prehliadky sa do poloziek zariadenia zapise informacia o prehliadke
            If Me.EditObjectPrehliadka.Zariadenie IsNot Nothing AndAlso Me.EditObjectPrehliadka.Zariadenie.Polozky IsNot Nothing AndAlso Me.EditObjectPrehliadka.Zariadenie.Polozky.Count > 0 Then
                Me.ZapisStavPoloziek()
            End If
        End If

        ' Device state is updated on every save of a finished inspection, not only on the save
        ' that finished it.
        If Me.EditObjectPrehliadka.Dokoncene Then Me.NastavCelkovyStavZariadenia()

        ' With a parent, PrehliadkaJedna receives Nothing as its second argument; without one, it
        ' receives this inspection.
        If Not Me.ParentObject Is Nothing Then
            DatoveFunkcieVtz.PrehliadkaJedna(Me.EditObjectPrehliadka.GetZariadenie(), Nothing)
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(Me.EditObjectPrehliadka.GetZariadenie(), Me.EditObjectPrehliadka)
        End If

        Me.PosunTerminNahradenychPrehliadok(zmenal)

        ' The reminder is prepared only when the check box holds a value and that value is True;
        ' an empty check box counts as off.
        If DataSpolFun.MaHodnotu(SubFormPrehliadka1.BCheckEditPripomienka.EditValue) AndAlso SubFormPrehliadka1.BCheckEditPripomienka.EditValue = True Then Me.PripravPripomienku()

        ' The parent panel is refreshed unconditionally, so ParentPanel must be set whenever the
        ' form saves.
        Me.ParentPanel.RefreshGrid()

        Return Fw.Win.OdpovedPredSaved.UlozitZaznam

    End Function

    ''' <summary>
    ''' Layout upgrades of the main layout control are passed to the shared LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Toggles Dokoncene and syncs the panels. The layout is computed from lStav, the state before
    ''' the toggle, using Not lStav, which equals the state after it. The result is the layout
    ''' OznaceniePrehliadky produces for the new state, except that the contents of both performer
    ''' items are also set explicitly.
    ''' </summary>
    Private Sub NastavDokoncenie(Optional ByVal Zmena As Boolean = False)
        'Prepne stav vykonania prehliadky a aktualizuje zobrazenie v okne vykonania prehliadky aj v hornom paneli

        Dim lStav As Boolean = Me.EditObjectPrehliadka.Dokoncene

        panelVykonaniePrehliadky.LayoutControlItemDatumVykonania.ContentVisible = Not lStav
        'stav nevykonana
        If Not lStav Then
            If DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.SposobVykonavaniaPrehliadok = 0 Then
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = True
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = False
            Else
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = False
                panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = True
            End If
        Else
            panelVykonaniePrehliadky.BLayoutControlItemVykonal.ContentVisible = Not lStav
            panelVykonaniePrehliadky.BLayoutControlItemVykonalOsoba.ContentVisible = Not lStav
        End If

        panelVykonaniePrehliadky.LayoutControlItemPritomny.ContentVisible = Not lStav
        panelVykonaniePrehliadky.LayoutControlItemStav.ContentVisible = Not lStav
        panelVykonaniePrehliadky.LayoutControlItemCelkovyStav.ContentVisible = Not lStav
        panelVykonaniePrehliadky.LayoutControlItemPopisStavu.ContentVisible = Not lStav

        ' When the inspection is being finished and the global VtzMeraniaPriVykonaniPrehliadky
        ' setting is on, all device measurements are copied onto it. The Count check skips the
        ' copy when Veliciny already holds entries. A report number is then assigned.
        If Not Me.EditObjectPrehliadka.Dokoncene Then
            'Start dokoncenie
            Me.EditObjectPrehliadka.Dokoncene = True

            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka je vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = System.Drawing.Color.Green
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = "/"

            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = True

            panelVykonaniePrehliadky.BSimpleButtonVykonatPrehliadku.Text = "Zrušiť vykonanie prehliadky"

            ' Merania
            If DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VtzMeraniaPriVykonaniPrehliadky Then
                If Me.EditObjectPrehliadka.Veliciny.Count = 0 Then
                    DatoveFunkcieVtz.KopirujVsetkyMeraniaNaPrehliadku(Me.EditObjectPrehliadka.Zariadenie, Me.EditObjectPrehliadka)
                End If
            End If

            Me.NastavCisloRevSpravy()

        Else
            'Start stornovanie
            Me.EditObjectPrehliadka.Dokoncene = False

            ' Cancelling only clears Dokoncene and resets the header; CisloRevSpravy and any
            ' copied measurements stay. Because NastavCisloRevSpravy fills only an empty number,
            ' finishing again keeps the earlier number.
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.Text = "Prehliadka ešte nebola vykonaná"
            SubFormPrehliadka1.LayoutControlItemVykonaniePrehliadky.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
            SubFormPrehliadka1.BLabelControlZahlavieOddelovac.Text = ""

            SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.ContentVisible = False

            panelVykonaniePrehliadky.BSimpleButtonVykonatPrehliadku.Text = "Vykonať prehliadku"

        End If

        Me.NovyZaznamVNedostatkoch(Me.EditObjectPrehliadka.Dokoncene)

    End Sub

    ''' <summary>
    ''' Maps the overall-state radio index to the two flags and the header caption. Index 0 sets the
    ''' device as meeting operation and 1 as not meeting it. Index 2 marks it as taken out of
    ''' service, with VyhovujePrevadzke also False. The mapping is the inverse of the one in
    ''' InitVykonaniePrehliadky, and any other index changes nothing.
    ''' </summary>
    Private Sub BRadioGroupCelkovyStav_SelectedIndexChanged(sender As Object, e As EventArgs) Handles panelVykonaniePrehliadky.ZmenaCelkovehoStavu
        Select Case panelVykonaniePrehliadky.BRadioGroupCelkovyStav.SelectedIndex
            Case 0
                '"Zariadenie vyhovuje prevádzke"
                Me.EditObjectPrehliadka.Vyradene = False
                Me.EditObjectPrehliadka.VyhovujePrevadzke = True

                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie vyhovuje prevádzke"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = System.Drawing.Color.Green

            Case 1
                '"Zariadenie nevyhovuje prevádzke"
                Me.EditObjectPrehliadka.Vyradene = False
                Me.EditObjectPrehliadka.VyhovujePrevadzke = False

                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie nevyhovuje prevádzke"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red

            Case 2
                '"Zariadenie je vyradené z prevádzky"
                Me.EditObjectPrehliadka.Vyradene = True
                Me.EditObjectPrehliadka.VyhovujePrevadzke = False

                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.Text = "Zariadenie je vyradené z prevádzky"
                SubFormPrehliadka1.LayoutControlItemZahlavieCelkovyStav.AppearanceItemCaption.ForeColor = System.Drawing.Color.DimGray

        End Select
    End Sub

    Private Sub BSimpleButtonVykonatPrehliadku_Click(sender As Object, e As EventArgs) Handles panelVykonaniePrehliadky.TlacidloVykonatPrehliadku
        'Dokonci alebo stornuje prehliadku
        Me.NastavDokoncenie(True)
    End Sub

    'Posunie termin nasledujucich nevykonanych prehliadok, ktore su nahradene touto prehliadkou
    Private Sub PosunTerminNahradenychPrehliadok(Optional ByVal zmenaVykonania As Boolean = False)

        Dim KoneznyDatum As DevExpress.Xpo.SortProperty

        Dim nasledujucePrehliadky As XPCollectionSun(Of ObneDor.EcoSun.Data.tPrehliadka)
        Dim cisdef As XPCollectionSun(Of ObneDor.EcoSun.Data.tCisDefiniciePrehliadky)
        Dim preh As ObneDor.EcoSun.Data.tPrehliadka

        Dim nahrada = Nothing
        Dim jed As ObneDor.EcoSun.Data.tCisDefiniciePrehliadky
        Dim zar As ObneDor.EcoSun.Data.tZariadenie
        Dim dt As Date
        preh = Me.EditObjectPrehliadka

        ' Nothing happens unless the inspection is finished and has a Datum. Beyond that it needs
        ' a new record, an explicit zmenaVykonania or a change of Dokoncene or Datum, and finally
        ' a device.
        If preh Is Nothing OrElse Not preh.Dokoncene OrElse preh.Datum = Nothing Then Return

        If zmenaVykonania = False AndAlso Not preh.NovyZaznam AndAlso Not preh.PoleBoloZmenene("Dokoncene", Nothing) AndAlso Not preh.PoleBoloZmenene("Datum", Nothing) Then Exit Sub

        zar = preh.Zariadenie
        If zar Is Nothing Then Return

        dt = preh.Datum

        ' Candidate definitions share the inspection's DruhVtz and the device's Skupina, stored as
        ' SkupinaVtz. A candidate is considered only when this inspection has a DruhPrehliadky
        ' whose name differs from the candidate's and is linked to a definition. Every definition
        ' in cisdef needs a DruhPrehliadky for the name comparison.
        cisdef = New XPCollectionSun(Of ObneDor.EcoSun.Data.tCisDefiniciePrehliadky)(preh.Session, CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", "DruhVtz", "SkupinaVtz"), preh.DruhVtz, zar.Skupina))
        KoneznyDatum = New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)

        For Each jed In cisdef

            If Not IsNothing(preh.DruhPrehliadky) AndAlso Not jed.DruhPrehliadky.Nazov = preh.DruhPrehliadky.Nazov Then

                If Not IsNothing(preh.DefiniciaPrehliadky) AndAlso Not preh.DefiniciaPrehliadky.Definicia Is Nothing Then

                    ' A tNahradeniaPrehliadok row with this inspection's definition as
                    ' NadradenaDefinicia and the candidate as NahradenaDefinicia marks the
                    ' candidate as superseded; without such a row the candidate is skipped.
                    nahrada = preh.Session.FindObject(Of ObneDor.EcoSun.Data.tNahradeniaPrehliadok)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", "NadradenaDefinicia", "NahradenaDefinicia"), preh.DefiniciaPrehliadky.Definicia, jed))

                    If Not nahrada Is Nothing Then

                        ' Unfinished inspections of the same device with the candidate's type are
                        ' loaded. The device reference column differs per device table, so its
                        ' name comes from VtzHelper for the device's table; the results are sorted
                        ' by Datum.
                        nasledujucePrehliadky = New XPCollectionSun(Of ObneDor.EcoSun.Data.tPrehliadka)(preh.Session,
                                                                                                        CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(zar.ClassInfo.Table.Name, "prehliadkacolumnname")) &
                                                                                                                               " AND DruhPrehliadky = ? AND Dokoncene = False",
                                                                                                                               zar, jed.DruhPrehliadky), KoneznyDatum)

                        For Each polozka In nasledujucePrehliadky

                            Dim PrPri As ObneDor.EcoSun.Data.tPrehliadka = polozka

                            ' Each of these inspections gets the same Termin, Datum plus the
                            ' candidate's Interval in months, and is saved. For example, Interval
                            ' 6 moves the term to six months after this Datum; AddMonths uses the
                            ' month's last day when the original day does not exist there.
                            PrPri.Termin = dt.AddMonths(jed.Interval)
                            PrPri.Save()

                        Next
                    End If

                    nahrada = Nothing

                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' On show, the header is refreshed. The type, performer and description editors are locked
    ''' when the inspection comes from a definition, since GetTitle then reads type and performer
    ''' from that definition.
    ''' </summary>
    Private Sub EditPrehliadka_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Systemove.IsDesignMode Then
            Me.OznaceniePrehliadky()
            If Me.EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky.Enabled = False
                SubFormPrehliadka1.BLookUpEditXnoVykonavatel.Enabled = False
                SubFormPrehliadka1.BTextEditPopisPrehliadky.Enabled = False
            Else
                SubFormPrehliadka1.BLookUpEditXnoDruhPrehliadky.Enabled = True
                SubFormPrehliadka1.BLookUpEditXnoVykonavatel.Enabled = True
                SubFormPrehliadka1.BTextEditPopisPrehliadky.Enabled = True
            End If
        End If
    End Sub

    Private Sub NovyZaznamVNedostatkoch(ByVal lPovolitNovyZaznam As Boolean)

    End Sub

    ''' <summary>
    ''' Appends a line to the RTF note of each item of the device: the title, the completion date
    ''' formatted by CStr, and the item's state name when one is set. Each item is committed on its
    ''' own. One RichTextBox is reused, and assigning Rtf replaces its content for each item.
    ''' </summary>
    Private Sub ZapisStavPoloziek()
        Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun

        Dim ldf As New System.Windows.Forms.RichTextBox()

        lPolozky = Me.EditObjectPrehliadka.Zariadenie.Polozky

        For Each zar As ObneDor.EcoSun.Data.tZariadenie In lPolozky

            ldf.Rtf = zar.Poznamka
            ldf.AppendText(vbCrLf & GetTitle())
            ldf.AppendText(", Dátum dokončenia prehliadky : " & CStr(Me.EditObjectPrehliadka.Datum))
            If zar.Stav IsNot Nothing Then ldf.AppendText(", Stav položky zariadenia : " & zar.Stav.Nazov)

            zar.Poznamka = ldf.Rtf
            zar.SaveAndCommit()
        Next

        'Zaznamenam si, ze bol zapisany stav poloziek.
        Me.EditObjectPrehliadka.ZapisanyStavPoloziek = True

    End Sub

    ''' <summary>
    ''' Assigns a revision-report number only when the report module is visible, the number is empty
    ''' and Datum is set. The number is DruhVtzSkratka, a dash, the next sequence from
    ''' GetMaxStringByPrefix and a slash with the year taken from Now rather than Datum. For
    ''' example, skratka EL and a highest sort value of 41 give EL-42/ followed by the year. The
    ''' sequence lookup filters on the prefix only, so numbering continues across years.
    ''' </summary>
    Private Sub NastavCisloRevSpravy()
        If Not Me.AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") Then Exit Sub

        If Me.EditObjectPrehliadka.CisloRevSpravy Is Nothing AndAlso Not Me.EditObjectPrehliadka.Datum = Nothing Then
            Dim s As String = GetMaxStringByPrefix(GetType(ObneDor.EcoSun.Data.tPrehliadka), "CisloRevSpravy", "CisloRevSpravySort", Me.EditObjectPrehliadka.DruhVtzSkratka, Me.AplikaciaData)
            s = Me.EditObjectPrehliadka.DruhVtzSkratka & "-" & s & "/" & Year(Now).ToString

            Me.EditObjectPrehliadka.CisloRevSpravy = s

            ' The editor value is set as well, so the report panel shows the new number at once.
            panelReviznaSprava.BTextEditCisloReviznejSpravy.EditValue = Me.EditObjectPrehliadka.CisloRevSpravy

        End If

    End Sub

    ''' <summary>
    ''' Opens the revision-report form for a row object that is accessed late-bound through Oid and
    ''' Reload. The inspection is loaded again in a new UnitOfWorkEcoSun, so the report form works
    ''' on its own copy, and the row is reloaded afterwards. With no row, the form opens without an
    ''' inspection. It is shown only when existujeRS is True.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        Dim frm As EditReviznaSprava

        If Not lViewGetRow Is Nothing Then
            Dim lUOW As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
            Dim lPrehliadkaCopy As ObneDor.EcoSun.Data.tPrehliadka

            lUOW = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            lPrehliadkaCopy = DirectCast(lUOW.GetObjectByKey(GetType(ObneDor.EcoSun.Data.tPrehliadka), lViewGetRow.Oid), ObneDor.EcoSun.Data.tPrehliadka)
            frm = New EditReviznaSprava(oAplikaciaWin, lPrehliadkaCopy)

            lViewGetRow.Reload()
        Else
            frm = New EditReviznaSprava(oAplikaciaWin)
        End If

        If frm.existujeRS Then frm.Show()
    End Sub
    ''' <summary>
    ''' Like ZobrazRevizneSpravy, but the given object itself goes to the report form, so the form
    ''' works in the caller's unit of work and no reload follows.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy_AktualnyUOW(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)

        Dim frm As EditReviznaSprava

        If Not lViewGetRow Is Nothing Then

            frm = New EditReviznaSprava(oAplikaciaWin, lViewGetRow)

        Else
            frm = New EditReviznaSprava(oAplikaciaWin)
        End If

        If frm.existujeRS Then frm.Show()
    End Sub

    ''' <summary>
    ''' Picks the PHP report layout by the name of the inspection type, one layout for each of the
    ''' two names checked; any other name, or no type, leaves the report name empty. The report
    ''' object is created through the application's TypReportu with the main form, the inspection
    ''' type, this form's EditCollection and its name. Its preview is then shown.
    ''' </summary>
    Private Sub ZobrazReviznuSpravuPHP_AktualnyUOW(ByVal prehliadka As ObneDor.EcoSun.Data.tPrehliadka, ByVal oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        Dim lNazovReportu As String = String.Empty

        If Not prehliadka Is Nothing Then
            If Not prehliadka.DruhPrehliadky Is Nothing Then
                If prehliadka.DruhPrehliadky.Nazov = "Pravidelná prehliadka" Then
                    lNazovReportu = "rptReviznaSpravaPHP_PravidelnaPrehliadka"
                ElseIf prehliadka.DruhPrehliadky.Nazov = "Tlaková skúška" Then
                    lNazovReportu = "rptReviznaSpravaPHP_TlakovaSkuska"
                End If
            End If

            Dim rp As ObneDor.Fw.Win.ReportPrehladBase = System.Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(ObneDor.EcoSun.Data.tPrehliadka), Me.EditCollection, lNazovReportu, Me.Name.ToString(), String.Empty, Nothing, False)
            rp.ShowPreviewReport(Nothing, Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' The report is offered only for finished inspections. Devices with DruhVtz 30 go to the PHP
    ''' report and all others to the general report form in the current unit of work; an unfinished
    ''' inspection only gets a warning.
    ''' </summary>
    Private Sub BSimpleButtonReviznaSprava_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloReviznaSprava

        If Me.EditObjectPrehliadka.Dokoncene Then
            If Not Me.EditObjectPrehliadka.Zariadenie Is Nothing AndAlso Me.EditObjectPrehliadka.Zariadenie.DruhVtz = 30 Then
                ZobrazReviznuSpravuPHP_AktualnyUOW(Me.EditObjectPrehliadka, Me.AplikaciaWin)
            Else
                ZobrazRevizneSpravy_AktualnyUOW(EditObjectPrehliadka, Me.AplikaciaWin)
            End If
        Else
            ObneDor.Fw.Win.Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
        End If

    End Sub

    ''' <summary>
    ''' Returns the next number for a prefix as plain digits, without the prefix. In a separate unit
    ''' of work it takes the maximum of lFieldSort over rows whose lField starts with lPrefix and
    ''' whose sort value compares below 'a' and is at most five characters long, then adds one. For
    ''' example, a maximum of 41 returns "42". No matching row gives Nothing, treated as 0, so the
    ''' result is "1". The prefix-plus-zeros value assigned first is replaced inside the Using
    ''' block.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(ByVal lTable As Type, ByVal lField As String, ByVal lFieldSort As String, ByVal lPrefix As String, ByVal AplikaciaData As ObneDor.Fw.Data.AplikaciaData) As String
        GetMaxStringByPrefix = lPrefix & "00000"

        Using Uow As New ObneDor.Fw.Data.UnitOfWorkSun(AplikaciaData)

            Dim query As String = "Max(" & lFieldSort & ")"

            Dim res = Uow.Evaluate(lTable, CriteriaOperator.Parse(query), CriteriaOperator.Parse(String.Format("{0} like ? AND {1} < 'a' AND Len({1})<=5", lField, lFieldSort), lPrefix & "%"))

            If res Is Nothing Then
                res = 0
            End If

            Dim num As String = res.ToString
            Dim num1 As Integer = 0
            ' A maximum that CInt cannot convert leaves num1 at 0, so the result restarts at "1".
            Try
                num1 = CInt(num)
            Catch ex As Exception
            End Try

            num1 = num1 + 1

            GetMaxStringByPrefix = num1.ToString
        End Using

    End Function

    ''' <summary>
    ''' Returns the next prefixed number of fixed width from the maximum lField value that starts
    ''' with lPrefix. The first PocetNul characters and the last PocetZnakovSprava characters of
    ''' that maximum are cut off, and the rest is parsed and incremented. The prefix is then put
    ''' back with the number right-aligned in PocetNul characters. With prefix AB, PocetNul 4 and
    ''' maximum AB0007, cutting four characters leaves 07, so the result is AB0008; no match gives
    ''' AB0001.
    ''' </summary>
    Public Shared Function GetMaxFieldValueByPrefix(ByVal lTable As Type, ByVal lField As String, ByVal lPrefix As String, ByVal AplikaciaData As ObneDor.Fw.Data.AplikaciaData, Optional PocetNul As Integer = 4, Optional PocetZnakovSprava As Integer = 0) As String
        Dim res As String
        Dim po As Integer

        res = lPrefix & "1".PadLeft(PocetNul, "0"c)

        Using Uow As New ObneDor.Fw.Data.UnitOfWorkSun(AplikaciaData)

            Using lView As New DevExpress.Xpo.XPView(Uow, lTable)

                lView.Criteria = CriteriaOperator.Parse(String.Format("{0} like ?", lField), lPrefix & "%")
                lView.Properties.Add(New DevExpress.Xpo.ViewProperty("MaxCislo", DevExpress.Xpo.SortDirection.None, String.Format("Max([{0}])", lField), False, True))

                If lView IsNot Nothing Then
                    If lView.Count > 0 Then
                        If Not IsNothing(lView(0)("MaxCislo")) Then

                            Dim qs As String = lView(0)("MaxCislo").ToString
                            qs = qs.Substring(PocetNul)
                            qs = qs.Substring(0, Len(qs) - PocetZnakovSprava)
                            po = 0
                            Try
                                po = CInt(qs)
                            Catch ex As Exception
                            End Try
                            po += 1

                            ' Right takes the last PocetNul characters of three zeros plus the
                            ' number, so padding adds at most three zeros: with PocetNul 6 and a
                            ' number of 8, the result is the prefix plus 0008.
                            res = lPrefix & Strings.Right("000" & po.ToString, PocetNul)

                        End If
                    End If
                End If
            End Using
        End Using

        Return res
    End Function

    ''' <summary>
    ''' Reopens a closed report: only the state Uzavretá is switched to Otvorená, with a notice, and
    ''' any other state is left alone silently.
    ''' </summary>
    Private Sub BSimpleButtonUnlock_Click(sender As Object, e As EventArgs) Handles panelReviznaSprava.TlacidloUnlock
        If Me.EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            Me.EditObjectPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená

            ObneDor.Fw.Win.Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
        End If
    End Sub

    ''' <summary>
    ''' After a row change in the deficiency grid, the two counters are refreshed from the
    ''' inspection; with no deficiencies the counters keep their previous editor values.
    ''' </summary>
    Sub panelNedostatky_ZmenaRiadku() Handles panelNedostatky.ZmenaRiadku
        Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun

        lPolozky = Me.EditObjectPrehliadka.Nedostatky
        If lPolozky Is Nothing Then Exit Sub
        If lPolozky.Count > 0 Then
            panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov.EditValue = lPolozky.Count
            panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov.EditValue = Me.EditObjectPrehliadka.PocetOdstranenychNedostatkov

        End If
    End Sub
    ''' <summary>
    ''' Same refresh after an edit form for a deficiency reports eSaveStatus.Ulozene; other save
    ''' states change nothing.
    ''' </summary>
    Private Sub panelNedostatky_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles panelNedostatky.ZmenaGriduZEditFormu
        If SaveStatus = eSaveStatus.Ulozene Then
            Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun
            lPolozky = Me.EditObjectPrehliadka.Nedostatky
            If lPolozky Is Nothing Then Exit Sub
            If lPolozky.Count > 0 Then
                panelOdstranenieNedostatkov.BCalcEditPocetNedostatkov.EditValue = lPolozky.Count
                panelOdstranenieNedostatkov.BCalcEditPocetOdstrNedostatkov.EditValue = Me.EditObjectPrehliadka.PocetOdstranenychNedostatkov
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refreshes total hours and pieces per hour after a row change in the work grid. The ratio is
    ''' computed only when hours are above zero, which avoids division by zero: 12 inspected pieces
    ''' over 4 hours shows 3, while 0 hours leaves the previous ratio.
    ''' </summary>
    Sub panelPrace_ZmenaRiadku() Handles panelPrace.ZmenaRiadku
        Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPraca)
        lPolozky = Me.EditObjectPrehliadka.Prace
        If lPolozky Is Nothing Then Exit Sub
        panelVykonyPrac.BCalcEditPracaSpoluHod.EditValue = Me.EditObjectPrehliadka.PracaSpoluHod
        If Me.EditObjectPrehliadka.PracaSpoluHod > 0 Then
            panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.EditValue = Me.EditObjectPrehliadka.PocetRevidovanychKusov / Me.EditObjectPrehliadka.PracaSpoluHod
        End If
    End Sub
    ''' <summary>
    ''' Same refresh after a work item's edit form saved with status Ulozene.
    ''' </summary>
    Private Sub panelPrace_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles panelPrace.ZmenaGriduZEditFormu
        If SaveStatus = eSaveStatus.Ulozene Then
            Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPraca)
            lPolozky = Me.EditObjectPrehliadka.Prace
            If lPolozky Is Nothing Then Exit Sub
            panelVykonyPrac.BCalcEditPracaSpoluHod.EditValue = Me.EditObjectPrehliadka.PracaSpoluHod
            If Me.EditObjectPrehliadka.PracaSpoluHod > 0 Then
                panelVykonyPrac.BCalcEditPracaSpoluKsZaHod.EditValue = Me.EditObjectPrehliadka.PocetRevidovanychKusov / Me.EditObjectPrehliadka.PracaSpoluHod
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pushes the result of a finished inspection onto its device and commits it. If the device is
    ''' taken out of service, it gets the state named by STR_ZariadenieVyradeneZPrevadzky,
    ''' VyhovujePrevadzke False and today as DatumVyradenia, and the method ends there. Otherwise a
    ''' chosen StavZariadenia and the flag are copied and committed only when validation of the
    ''' whole unit of work passes; a failure shows the broken rules instead. A non-empty PopisStavu
    ''' is copied as well.
    ''' </summary>
    Private Sub NastavCelkovyStavZariadenia()


        Dim zar As ObneDor.EcoSun.Data.tZariadenie

        zar = Me.EditObjectPrehliadka.Zariadenie

        If zar Is Nothing Then Exit Sub

        Dim pre As XPCollectionSun(Of ObneDor.EcoSun.Data.tPrehliadka)

        If Me.EditObjectPrehliadka.Dokoncene Then

            If Me.EditObjectPrehliadka.Vyradene Then
                Dim XnoStav As ObneDor.EcoSun.Data.tStavZariadenia = DatoveFunkcieSelnerix.GetStavZariadeniaByNazov(ObneDor.EcoSun.Data.Konstanty.STR_ZariadenieVyradeneZPrevadzky, Me.EditUnitOfWork, True)

                zar.Stav = XnoStav
                zar.SetMemberValue("VyhovujePrevadzke", False)
                zar.DatumVyradenia = Today

                zar.SaveAndCommit()

                Exit Sub
            End If

            If Not Me.EditObjectPrehliadka.StavZariadenia Is Nothing Then
                zar.Stav = Me.EditObjectPrehliadka.StavZariadenia
                zar.SetMemberValue("VyhovujePrevadzke", Me.EditObjectPrehliadka.VyhovujePrevadzke)

                If Not zar.Uow.Validacia(ObneDor.Fw.Data.eUowValidacia.Vsetko, Nothing, False) Then

                    SpolFun.ZobrazitPorusenePravidla(zar.Uow, "")

                Else
                    zar.SaveAndCommit()
                End If

            End If

            If Not String.IsNullOrEmpty(Me.EditObjectPrehliadka.PopisStavu) Then
                zar.SetMemberValue("PopisStavu", Me.EditObjectPrehliadka.PopisStavu)
                zar.SaveAndCommit()
            End If

        End If

        ' Looks for finished inspections of the device that did not meet operation, using the
        ' per-table column name from VtzHelper. When any exist and the device is flagged as
        ' meeting operation, that flag is cleared and committed.
        pre = New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPrehliadka)(zar.Session, CriteriaOperator.Parse(String.Format("({0} = ? )", VtzHelper.GetColumnNameOfPrehliadka(zar.ClassInfo.Table.Name, "prehliadkacolumnname")) &
                                                                     " AND VyhovujePrevadzke = False AND Dokoncene = True", zar))
        If pre.Count > 0 AndAlso zar.GetMemberValue("VyhovujePrevadzke") = True Then
            zar.SetMemberValue("VyhovujePrevadzke", False)
            zar.SaveAndCommit()
        ElseIf zar.GetMemberValue("VyhovujePrevadzke") = False Then
            zar.SetMemberValue("VyhovujePrevadzke", True)
            zar.SaveAndCommit()
        End If

    End Sub


    ''' <summary>
    ''' When Fakturacia is checked, shows the invoice number, the price and its spacer and hides the
    ''' note; otherwise it does the reverse. Runs on Load and on every ZmenaFakturacie event of the
    ''' panel.
    ''' </summary>
    Private Sub NastavFakturaciu()

        If CBool(Me.panelFakturacia.BCheckEditFakturacia.EditValue) Then
            'Je zakliknuta fakturacia
            panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            panelFakturacia.LayoutControlItemCisloFaktury.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.LayoutControlItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.EmptySpaceItemCena.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            panelFakturacia.LayoutControlItemPoznamka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub BCheckEditFakturacia_CheckedChanged(sender As Object, e As EventArgs) Handles panelFakturacia.ZmenaFakturacie
        Me.NastavFakturaciu()
    End Sub
    ''' <summary>
    ''' Creates an EditVykonTechnika form and has it compute the technician's output for this one
    ''' inspection; the form is not shown here.
    ''' </summary>
    Private Sub VypocetVykonuTechnika()

        Dim frmVykonTechnika = New EditVykonTechnika(Me.AplikaciaWin)
        frmVykonTechnika.VypocitajVykonJednaPrehliadka(EditObjectPrehliadka)

    End Sub

    Private Sub BSimpleButtonVykonTechnika_Click(sender As Object, e As EventArgs) Handles panelVykonyPrac.TlacidloVykonTechnika

        VypocetVykonuTechnika()

    End Sub

End Class
End Namespace
