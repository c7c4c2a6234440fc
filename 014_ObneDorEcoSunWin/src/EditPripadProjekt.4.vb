' Sets up the project-case edit form: it adds extra editors, builds the content of each tab, and
' changes tab visibility and edit mode when the shared application data has the AldeRix flag set.
' PoInitEditObject runs the base setup and then NastavAldeRix. NastavAldeRix fills the oTypNosica
' field, which InitAldeRix later reads for the layout key and the caption. The InitVisibility
' handler decides which tabs are shown, and the PageInit handler fills a page with its grid panel.
' Several panels open in view-only mode when the form mode went from new to existing, which
' NastavOpravneniaOpravaNovy does for new AldeRix cases.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.bXtraTabControlExt
Imports ObneDor.EcoSun.Win.ExtensionMethod
Imports ObneDor.EcoSun.Win.GlobalneNastavenia
Imports ObneDor.EcoSun.Win.GlobalneNastaveniaScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.AplikaciaWin
Imports ObneDor.Fw.Win

Partial Public Class EditPripadProjekt
    Inherits EditPripadBase

    ''' <summary>
    ''' Configures the AldeRix toolbar and adds five editors to BLayoutControl1. Each editor is
    ''' created, placed with VytvorLayoutItem and bound to a property of the edited case. The lookup
    ''' collections are built on EditUnitOfWork, so the objects they offer come from the same unit
    ''' of work as the case being edited.
    ''' </summary>
    Private Sub InitAldeRix()
        ' This caption and image are set in three places. PageInit switches the caption to the
        ' Dennik resource text, and Shown sets it back to "Aktivity", so the caption the user sees
        ' depends on which of them ran last.
        Me.tabPolozky.Text = "Aktivity"
        Me.tabPolozky.ImageOptions.Image = My.Resources.BO_Task_Complete
        Me.tabPolozky.Visibility = True
        Me.tabPolozky.Visible = True
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        ' In AldeRix the recurrence button is shown, while the balance button, the template
        ' button and layout item 3 are hidden.
        Me.BarButtonItemOpakovany.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.BarButtonItemBilancia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonSablona.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' The category is not edited by hand. For a new case NastavAldeRix fills it from the
        ' type's Kod, and for an existing case the type is looked up from it.
        Me.BLookUpKategoria.ReadOnly = True

        'pridanie poloziek pre AldeRix

        'DalsieHS
        Dim oChe As New Fw.Win.bCheckedComboBoxEdit
        oChe.Name = "bCheckedComboBoxEditDalsieHS"
        Me.BLayoutControl1.VytvorLayoutItem(My.Resources.Pro_EditPripadProjekt_DalsieHS, oChe)
        ' The extra HS choices are every tHS object, sorted ascending by Cislo. Cislo is shown,
        ' and the Oid values are bound to DalsieHsOid.
        Dim DalsieHsArr As New XPCollectionSun(Me.EditUnitOfWork, GetType(tHS))
        DalsieHsArr.Sorting = New SortingCollection(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.BindCheckedComboBox(oChe, DalsieHsArr, "Cislo", "Oid", "DalsieHsOid")

        'IntSmernica
        Dim oIntSmer As New bCheckedComboBoxEditXpc
        oIntSmer.Name = "bCheckedComboBoxEditIntSmernice"
        Me.BLayoutControl1.VytvorLayoutItem("Int.smernica", oIntSmer)
        ' The internal-directive list is tNormaUroven sorted by Nazov and is bound to
        ' IntSmernicaOid the same way as the HS list above.
        Dim IntSmerArr As New XPCollectionSun(Me.EditUnitOfWork, GetType(tNormaUroven))
        IntSmerArr.Sorting = New SortingCollection(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.BindCheckedComboBox(oIntSmer, IntSmerArr, "Nazov", "Oid", "IntSmernicaOid")

        'Charakter
        Dim oChar As New bLookUpEditXpc
        oChar.Name = "bLookUpEditXpcCharakter"
        Me.BLayoutControl1.VytvorLayoutItem("Charakter", oChar)
        ' Unlike the two lists above, this collection has no sorting set, so the lookup shows the
        ' rows in the order the collection returns them.
        Dim CharArr As New XPCollectionSun(Me.EditUnitOfWork, GetType(tNahradaPravo))
        Me.BindXpoLookup(oChar, "Nazov", CharArr, "Charakter!", New String() {"Nazov"})

        'Nahlasovatel
        Dim oNahlasovatel As New bButtonEditEx
        oNahlasovatel.Name = "bButtonEditNahlasovatel"
        Me.BLayoutControl1.VytvorLayoutItem(My.Resources.Pro_EditPripadProjekt_Nahlasovatel, oNahlasovatel)
        ' The reporter text is stored in the Prislusenstvo property. The button's picker offers
        ' tUzivatel rows where Neplatny is False and returns LoginMeno.
        Me.BindXpoTextEdit(oNahlasovatel, "Prislusenstvo")
        oNahlasovatel.Properties.Buttons(0).ToolTip = My.Resources.Pro_EditPripadProjekt_VyberZPouzivatelov
        oNahlasovatel.SetParams(GetType(tUzivatel), "LoginMeno", CriteriaOperator.Parse("Neplatny=?", False))

        'Zodp. za vznik
        Dim oZodp As New bButtonEditEx
        oZodp.Name = "bButtonEditZodpovednyZaVznik"
        Me.BLayoutControl1.VytvorLayoutItem("Zodp. za vznik", oZodp)
        ' Same user picker as the reporter, but the text is stored in StavPriPreberani.
        Me.BindXpoTextEdit(oZodp, "StavPriPreberani")
        oZodp.Properties.Buttons(0).ToolTip = My.Resources.Pro_EditPripadProjekt_VyberZPouzivatelov
        oZodp.SetParams(GetType(tUzivatel), "LoginMeno", CriteriaOperator.Parse("Neplatny=?", False))

        ' oTypNosica is Nothing when NastavAldeRix found no parent panel or no matching type. In
        ' that case TypLayout and the form caption keep their previous values.
        If oTypNosica IsNot Nothing Then
            Me.TypLayout = oTypNosica.Kod ' nastavenia rozlozenia pre prioritu a pod. (poznamka, ulohy atd.)
            Me.Text = oTypNosica.Kod
        End If
    End Sub

    ''' <summary>
    ''' Resolves oTypNosica in one of two ways. For a new case it takes the type from the parent
    ''' project grid and copies the matching category onto the case. For an existing case it derives
    ''' the type from the case's category.
    ''' </summary>
    Private Sub NastavAldeRix()
        If Me.EditMod = EditMod.Novy Then
            If IsNothing(ParentPanel) = False Then
                ' The parent panel is cast to uPanelGridProjekt, so this branch expects the form
                ' to be opened from that grid.
                oTypNosica = CType(ParentPanel, uPanelGridProjekt).oTypNosica
                ' FirstOrDefault leaves Kategoria as Nothing when no tKategoriaPripadu has a Kod
                ' equal to the type's Kod.
                EditObjectPripad.Kategoria = (From k In Me.EditUnitOfWork.Query(Of tKategoriaPripadu)() Where k.Kod = oTypNosica.Kod).FirstOrDefault
            End If
        Else
            'ak je opravny
            Me.oTypNosica = AldeRixData.DajTypNosica(Me.EditUnitOfWork, EditObjectPripad.Kategoria?.Kod)
        End If
    End Sub

    ''' <summary>
    ''' Each branch creates the panel for the page being initialised, adds it with LayNew and calls
    ''' InitAsChildEdit, which binds it to the named collection property of EditObject, such as
    ''' "Ulohy" or "Prilohy".
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        'naplním obsah jednotlivých záložiek
        Dim uFW As bPanelData

        If page Is tabPoznamka Then
            'poznámka
            Dim oRTFpan = New Fw.Win.RTFpanel
            ' This three-part test is true exactly in the state NastavOpravneniaOpravaNovy leaves
            ' a new AldeRix case in: mode Opravny with previous mode Novy. The note, subcases and
            ' attachments then open view-only.
            If AplikaciaData.SpolocneAppData.AldeRix _
                        And EditMod = EditMod.Opravny _
                        And EditModPred = EditMod.Novy Then
                oRTFpan.NastavPrezeraciMod()
            End If
            page.AddUserControl(oRTFpan, Nothing)
            BindXpoRtfPanel(oRTFpan, "Poznamka")

        ElseIf page Is tabUlohy Then
            'ulohy
            uFW = New uPanelGridUloha : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridUloha).InitAsChildEdit(EditObject, "Ulohy",, AplikaciaWin, False,, True)

        ElseIf page Is tabPodpripady Then
            'podpripady
            uFW = New uPanelGridProjekt : page.AddPanel(uFW, LayNew)
            If AplikaciaData.SpolocneAppData.AldeRix _
                        And EditMod = EditMod.Opravny _
                        And EditModPred = EditMod.Novy Then
                ' The flag is set before InitAsChildEdit, so it is already in place when the panel
                ' initialises.
                CType(uFW, uPanelGridProjekt).jePrezeraciMod = True
            End If
            CType(uFW, uPanelGridProjekt).InitAsChildEdit(EditObject, "PodPripady",, AplikaciaWin, False,, True)

        ElseIf page Is tabZariadenia Then
            'zariadenia
            uFW = New uPanelGridZariadenie : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridZariadenie).InitAsChildEdit(EditObject, "SuvisiaceZariadenia",, AplikaciaWin, True,, True)

        ElseIf page Is tabUcastnici Then
            'ucastnici
            uFW = New uPanelGrid : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGrid).InitAsChildEdit(EditObject, "SuvisiaceOrganizacie",, AplikaciaWin, True,, True)

        ElseIf page Is tabPrilohy Then
            'prilohy
            uFW = New uPanelGridFileEcoSun
            ' In Zaldera mode the attachments panel gets its own name and postfix.
            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                ' The separate name and postfix keep the Zaldera attachments panel apart from the
                ' default one.
                uFW.Name = "PanelGridPrilohy_ZALDERA"
                CType(uFW, uPanelGridFileEcoSun).DC_Postfix = "ZALDERA"
            End If
            If AplikaciaData.SpolocneAppData.AldeRix _
                        And EditMod = EditMod.Opravny _
                        And EditModPred = EditMod.Novy Then
                CType(uFW, uPanelGridFileEcoSun).jePrezeraciMod = True
            End If
            ' Unlike most branches, the panel is added only after the Zaldera and view-only
            ' settings are made, so it joins the page already configured.
            page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridFileEcoSun).InitAsChildEdit(EditObject, "Prilohy",, AplikaciaWin, False,, True)

        ElseIf page Is tabVykazPrac Then
            'vykaz prac
            uFW = New uPanelGridPraca : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridPraca).InitAsChildEdit(EditObject, "Prace",, AplikaciaWin, True,, True)

        ElseIf page Is tabSpravy Then
            'sprava
            uFW = New uPanelGridSprava : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridSprava).InitAsChildEdit(EditObject, "Spravy",, AplikaciaWin, True,, True)

        ElseIf page Is tabBilancia Then
            'ucetni
            uFW = New uPanelGrid : page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGrid).InitAsChildEdit(EditObject, "Bilancia",, AplikaciaWin, True,, True)

        ElseIf page Is tabVE Then
            'realizacia VE
            uFW = New uPanelGridRokVE() With {.RokProperty = "RokVE"}
            ' Each yearly panel gets its own name, year property and DC_Postfix, for example
            ' UPanelGridVE with RokVE and VEFA. The VI and PI branches below set the same three
            ' values through an object initialiser.
            uFW.Name = "UPanelGridVE" : CType(uFW, uPanelGridRokVE).DC_Postfix = "VEFA"
            page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridRokVE).InitAsChildEdit(EditObject, "VE",, AplikaciaWin, True,, True)

        ElseIf page Is tabPE Then
            'realizacia PE
            uFW = New uPanelGridRokPE() With {.RokProperty = "RokPE"}
            uFW.Name = "UPanelGridPE" : CType(uFW, uPanelGridRokPE).DC_Postfix = "PEFA"
            page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridRokPE).InitAsChildEdit(EditObject, "PE",, AplikaciaWin, True,, True)

        ElseIf page Is tabVI Then
            'realizácia VI
            uFW = New uPanelGridRokVI() With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}
            page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridRokVI).InitAsChildEdit(EditObject, "VI",, AplikaciaWin, True,, True)

        ElseIf page Is tabPI Then
            'realizacia PI
            uFW = New uPanelGridRokPI() With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}
            page.AddPanel(uFW, LayNew)
            CType(uFW, uPanelGridRokPI).InitAsChildEdit(EditObject, "PI",, AplikaciaWin, True,, True)

        ElseIf page Is tabPolozky Then
            ' The same tab holds two different grids. In AldeRix it is the activity log bound to
            ' Aktivity; otherwise it is the yearly items bound to Pol.
            If AplikaciaData.SpolocneAppData.AldeRix Then
                'polozky, aktivity pre AldeRix
                Dim uPolozky = New uPanelGridAktivityPrima : page.AddPanel(uPolozky, LayNew)
                ' When the page is first built in AldeRix, the caption becomes the Dennik resource
                ' text.
                Me.tabPolozky.Text = My.Resources.Pro_EditPripadProjekt_Dennik
                Me.tabPolozky.ImageOptions.Image = My.Resources.BO_Task_Complete
                uPolozky.InitAsChildEdit(EditObject, "Aktivity",, AplikaciaWin, True,, True)

            Else
                'realizácia POL
                Dim uFWrp = New uPanelGridRokPol() With {.RokProperty = "RokPol"}
                ' Outside AldeRix, this tab holds the yearly item grid with year property RokPol,
                ' bound to the Pol collection.
                uFWrp.Name = "UPanelGridRokPol" : uFWrp.DC_Postfix = "RokPol"
                page.AddPanel(uFWrp, LayNew)
                uFWrp.InitAsChildEdit(EditObject, "Pol",, AplikaciaWin, True,, True)
            End If

        ElseIf page Is tabOD Then
            'realizácia OD
            Dim uFWod = New uPanelGridRokODPF
            uFWod.Name = "UPanelGridOD" : uFWod.RokProperty = "RokODPFV" : uFWod.DC_Postfix = "ODPFV"
            page.AddPanel(uFWod, LayNew)
            uFWod.InitAsChildEdit(EditObject, "ODPFV",, AplikaciaWin, True,, True)

        ElseIf page Is tabOV Then
            'realizácia OV
            Dim uFWod = New uPanelGridRokOVFP
            uFWod.Name = "UPanelGridOV" : uFWod.RokProperty = "RokOVPFD" : uFWod.DC_Postfix = "OVPFD"
            page.AddPanel(uFWod, LayNew)
            uFWod.InitAsChildEdit(EditObject, "OVPFD",, AplikaciaWin, True,, True)

        ElseIf page Is tabPolOPF Then
            'realizácia PolOPFF
            Dim uFPolOPF = New uPanelGridRokPolOPF() With {.RokProperty = "RokPolOPF", .Name = "UPanelGridRokPolOPF", .DC_Postfix = "RokPolOPF"}
            page.AddPanel(uFPolOPF, LayNew)
            uFPolOPF.InitAsChildEdit(EditObject, "PolOPF",, AplikaciaWin, True,, True)

        ElseIf page Is tabCP Then
            'realizácia CP
            Dim uFWcp As New uPanelGridRokCP
            uFWcp.Name = "UPanelGridCP" : uFWcp.RokProperty = "RokCP" : uFWcp.DC_Postfix = "CP"
            page.AddPanel(uFWcp, LayNew)
            uFWcp.InitAsChildEdit(EditObject, "CP",, AplikaciaWin, True,, True)

        End If
    End Sub

    ''' <summary>
    ''' Visibility is decided in four passes, and later passes override earlier ones. First come
    ''' module availability, then the Fenrevel licence combined with the global options, then the
    ''' user's balance right, and finally the AldeRix overrides.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        '--- tuto metodu volam pred bindovanie hodnot
        Dim spolData = CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData

        'nastavenie viditenosti modulov podla modulov applikacie na delete
        Dim Ucet As Boolean = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabVykazPrac.Visibility = Ucet

        Dim Ulohy As Boolean = AplikaciaData.DajViditelnost("CrmModulyUlohy")
        tabUlohy.Visibility = Ulohy

        'nastavenie viditelnost modulov pri preberani stavu
        Dim oNast As tNastaveniaEcoSunGlobal = CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        ' The global options are read through the main MDI form, while the licence flags come from
        ' the shared application data. A tab needs both.
        Dim appMod As AppModuly = AplikaciaData.SpolocneAppData.Moduly
        ' Example: Fenrevel licensed, invoices off, stock on makes the tab visible. Without the Fenrevel
        ' module every tab in this group stays hidden.
        Me.tabVE.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyFaktury Or oNast.FenrevelModulySklad)
        ' VI and PI need only the stock option. For example, with Fenrevel licensed, invoices on
        ' and stock off, VE, PE and Polozky are shown while VI and PI are hidden.
        Me.tabVI.Visibility = appMod.Fenrevel And oNast.FenrevelModulySklad
        Me.tabPE.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyFaktury Or oNast.FenrevelModulySklad)
        Me.tabPI.Visibility = appMod.Fenrevel And oNast.FenrevelModulySklad
        Me.tabPolozky.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyFaktury Or oNast.FenrevelModulySklad)
        ' OD, OV and PolOPF depend on the order option or the PF option, and CP depends only on
        ' the CPCD option.
        Me.tabOD.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyObj Or oNast.FenrevelModulyPF)
        Me.tabOV.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyObj Or oNast.FenrevelModulyPF)
        Me.tabPolOPF.Visibility = appMod.Fenrevel And (oNast.FenrevelModulyObj Or oNast.FenrevelModulyPF)
        Me.tabCP.Visibility = appMod.Fenrevel And oNast.FenrevelModulyCPCD
        ' An access value of 0 hides the balance tab. Any other value leaves the tab's visibility
        ' untouched here.
        If AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = 0 Then
            Me.tabBilancia.Visibility = False
        End If

        'AldeRix
        If AplikaciaData.SpolocneAppData.AldeRix Then
            ' This block runs after the module checks, so in AldeRix it overrides them. The tabs
            ' not listed here keep the visibility set above.
            Me.tabPolozky.Visibility = True
            'disabluje prislusne taby pri Alderix
            Me.tabVykazPrac.Visibility = False
            Me.tabBilancia.Visibility = False
            Me.tabCP.Visibility = False
            Me.tabOD.Visibility = False
            Me.tabOV.Visibility = False
            Me.tabPE.Visibility = False
            ' Ucastnici, Zariadenia and Spravy get no module check above, so in AldeRix this is
            ' the only place here that sets their visibility.
            Me.tabUcastnici.Visibility = False
            Me.tabUlohy.Visibility = False
            Me.tabVE.Visibility = False
            Me.tabZariadenia.Visibility = False
            Me.tabSpravy.Visibility = False
        End If

    End Sub

    ''' <remarks>
    ''' Nastaví oprávnenia opravny - novy rovnake ako majú v opravný
    ''' </remarks>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        ' Every case type other than Risk returns here, skipping both the base permissions and the
        ' AldeRix mode switch.
        If CType(Me.EditObject, tPripad).Typ <> eTypPripadu.Risk Then Return
        MyBase.NastavOpravneniaOpravaNovy()

        '--- AldeRix nove ma opravne stav a nema stav
        If AplikaciaData.SpolocneAppData.AldeRix Then
            If Me.EditMod = EditMod.Novy Then
                ' The previous mode is saved before the switch. PageInit compares it with the
                ' current mode to choose view-only panels.
                EditModPred = Me.EditMod
                ' Called while the mode is still Novy, before the switch below.
                Me.ZakazOpravuNovy(False, True)
                ' In AldeRix a new case is edited as an existing one from the start. The form
                ' mode and the edit-button control are both switched so they stay in step.
                Me.EditMod = EditMod.Opravny
                Me.UcStyriEditTlacitka1.EditMod = EditMod.Opravny
            End If
        End If
    End Sub

    Public Overrides Sub PoInitEditObject()
        ' The base initialisation runs first, so the edited object exists before NastavAldeRix
        ' reads its category.
        MyBase.PoInitEditObject()
        If AplikaciaData.SpolocneAppData.AldeRix Then
            NastavAldeRix()
            ' The type must be resolved by NastavAldeRix before it is handed to the unit of work,
            ' so this line stays after that call.
            CType(Me.EditUnitOfWork, UnitOfWorkEcoSun).PomocnyObjekt = Me.oTypNosica
        End If
    End Sub

    ''' <summary>
    ''' In AldeRix, the access type of the case decides whether the form stays editable once it is
    ''' shown.
    ''' </summary>
    Private Sub EditPripadProjekt_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If AplikaciaData.SpolocneAppData.AldeRix Then
            'aby pri prezeraci na stavech nebolo mozne robit akcie nad chronologiou

            If EditObjectPripad.TypPristupu = eTypPristupuZodpovedny.Vlastník _
               Or EditObjectPripad.TypPristupu = eTypPristupuZodpovedny.ZadavatelFinalny _
               Or EditObjectPripad.TypPristupu = eTypPristupuZodpovedny.Nič Then
                ' Owner, final submitter and "Nič" access lock every control. Other access types
                ' leave the form editable.
                Me.SetReadOnlyOnAllControls(Me, True)
                ' This line must run after the line that locks every control, or that lock would
                ' overwrite it. The owner can still change the status and nothing else.
                If EditObjectPripad.TypPristupu = eTypPristupuZodpovedny.Vlastník Then
                    Me.BLookUpStav.ReadOnly = False
                End If
            End If

            ' Restores the caption to "Aktivity", overriding the Dennik text that PageInit sets if
            ' the page was built earlier.
            Me.tabPolozky.Text = "Aktivity"
            Me.tabPolozky.ImageOptions.Image = My.Resources.BO_Task_Complete
        End If
    End Sub

    ''' <summary>
    ''' Opens the recurrence dialog. InitAldeRix is where this button is made visible.
    ''' </summary>
    Private Sub BarButtonItemOpakovany_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOpakovany.ItemClick
        ShowRecurrenceForm()
    End Sub
End Class
