' Builds and runs the edit form for one tVtzZariadenieNezaradene record. The constructor tags the
' object with EnumDruhVTZ.Nezaradené and binds every editor of the embedded sub-forms to its
' properties. Lookups for group, measurement kind and technical parameter are filtered by that
' same value. Tab contents are created when each tab fires PageInit, and each child grid is bound
' by name to a collection property of EditObject. Load then fills in a new record from its parent
' location and hides the layout items that do not apply. Changes of organization, operation and
' location refilter the dependent lookups and rebuild the window caption.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
''' <summary>
''' Edit form for the Nezaradené equipment kind, built on EditZariadenieBase, which supplies
''' EditObject, EditUnitOfWork, EditMod and the Bind* helpers used throughout.
''' </summary>
Public Class EditNezaradeneVTZV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Public and WithEvents so that its ZmenaRiadkovGridu event can drive
    ''' EditNezaradeneVTZ_ZmenaRiadkovGridu, which locks or unlocks the group lookup.
    ''' </summary>
    Public WithEvents panelHarmonogram As uPanelGridHarmonogramPrehliadok = New uPanelGridHarmonogramPrehliadok
    ''' <summary>
    ''' In this class it is only used in Load, where the visibility of its layout items is set.
    ''' </summary>
    Private ReadOnly panelPripojeneZariadenia As subFormPripojeneZariadeniaV3 = New subFormPripojeneZariadeniaV3()
    ''' <summary>
    ''' Created with the form so that InitPodrobnosti and InitCena can bind its sub-forms before its
    ''' tab is ever opened; PageInit later adds this same instance to the page.
    ''' </summary>
    Private ReadOnly panelTechnickeParametre As TechParamNezaradeneVTZV3 = New TechParamNezaradeneVTZV3()

    ''' <summary>
    ''' Typed view of EditObject. CType throws if EditObject holds a different type and returns
    ''' Nothing when EditObject is Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieNezaradene
        Get
            Return CType(EditObject, tVtzZariadenieNezaradene)
        End Get
    End Property


    ''' <summary>
    ''' Skips the base EditDetailParametre constructor and InitProperties, so no editor is bound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Normal runtime constructor. The base call must run first because InitProperties relies on
    ''' EditObject and EditUnitOfWork coming from EDP.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Binding is skipped in design mode, where there is no unit of work or application data.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = CType(EditObject, tVtzZariadenieNezaradene) ' pomocny objekt, na ktory sa naviazuju EditCheckGroup
    End Sub

    ''' <summary>
    ''' Sets the equipment kind, then binds each editor of SubFormZariadenieVTZ1 to a property path
    ''' of EditObject. Lookup collections are opened in EditUnitOfWork, so the selected objects
    ''' belong to the same session as the edited record.
    ''' </summary>
    Private Sub InitProperties()

        ' The kind set here must match the "DruhVtz = ?" filters below and in InitPodrobnosti;
        ' otherwise the group and parameter lookups would offer no matching entries.
        CType(EditObject, tZariadenie).DruhVtz = EnumDruhVTZ.Nezaradené
        oPomocnyObjekt = EnumDruhVTZ.Nezaradené
        InicializujNahladObrazkaZariadenia()


        ' The evidence-number editor receives the unit of work, type and property before it is
        ' bound.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), "EvidencneCislo")
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, "EvidencneCislo")

        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, "Nazov")

        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditRokVyroby, "RokVyroby")

        ' The manufacturer search lookup is given a query over tOrganizacia together with the
        ' column set from SpolFunES.GetStlpceOrganizacia; the numbers are passed through
        ' unchanged.
        Me.BindSearchLookUpEditLinq(SubFormZariadenieVTZ1.BTextEditVyrobca, "Nazov", New QueryHelper(Me.GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)", "", ""), "CisVyrobca!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750, 0)
        Me.BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo, "SerioveCislo")

        ' Only tSkupinaVtz rows of the Nezaradené kind are listed. This lookup is later locked
        ' while inspection definitions exist.
        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, "SkupinaKod", New XPCollectionSun(Me.EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), "Skupina!", New String() {"SkupinaKod", "SkupinaNazov"})

        Me.BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia, "DatumZaradenia")

        ' Server-mode sources are used for organizations and operations. Their visible rows are
        ' later narrowed by NastavLookupyPodlaOrganizacie and
        ' NastavLookupyPodlaOrganizacieAPrevadzky.
        Me.BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {"Nazov", tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)
        Me.BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, "Nazov", New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tPrevadzka)), "Prevadzka!", New String() {"Nazov"}, 0)
        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, "Popis", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {"Popis"})

        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoPartner, "Nazov", New XPCollectionSun(Of tOrganizacia)(Me.EditUnitOfWork), "Partner!", New String() {"Nazov", String.Format("{0}.{1}", "PostovaAdresa", "CelaAdresa")})

        ' Which users may be chosen as responsible is limited by a criteria built from the global
        ' VtzZodpovedni setting, applied on top of the valid-users collection.
        Dim CrOrganizacia As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)
        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny, "LoginMeno", DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, CrOrganizacia), "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"})

        Me.BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tStavZariadenia)), "Stav!", New String() {"Nazov"})
        Me.BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke")

        ' Both helpers bind editors that live inside panelTechnickeParametre, so they must run
        ' after that field exists, which field initialization guarantees.
        InitPodrobnosti()
        InitCena()

        ' The schedule panel is attached and bound right away, rather than in PageInit, so that
        ' its row-change event is live from the start.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, True, Nothing, True)


    End Sub

    ''' <summary>
    ''' Binds the details sub-form of the technical-parameters panel. Two of its lookups reuse the
    ''' same Nezaradené filter as the group lookup.
    ''' </summary>
    Private Sub InitPodrobnosti()
        Dim subFormPod As subFormPodrobnostiV3 = panelTechnickeParametre.SubFormPodrobnosti1
        Me.BindXpoTextEdit(subFormPod.BTextEditTypoveOznacenie, "TypoveOznacenie")
        Me.BindXpoTextEdit(subFormPod.BTextEditPopisZariadenia, "Popis")
        Me.BindXpoLookup(subFormPod.BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), "DruhMerania!", New String() {"Nazov"})
        Me.BindXpoLookup(subFormPod.BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), "DruhTechnickehoParametra!", New String() {"Nazov"})
        Me.BindXpoLookup(subFormPod.BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhZariadeniaNezaradene)), "DruhZariadeniaNezaradene!", New String() {"Popis"})
        Me.BindXpoTextEdit(subFormPod.BTextEditOsvedcenie, "Osvedcenie")


    End Sub

    ''' <summary>
    ''' Price editors are bound only when the VtzModulyFakturacia module is visible; otherwise the
    ''' whole price item is hidden and those properties stay unbound.
    ''' </summary>
    Private Sub InitCena()
        Dim subFormCen As subFormCena = panelTechnickeParametre.SubFormCena1
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            panelTechnickeParametre.LayoutControlItemCena.Visibility = LayoutVisibility.Always
            Me.BindXpoTextEdit(subFormCen.BCalcEditCena, "Cena")
            Me.BindXpoTextEdit(subFormCen.BCalcEditCelkovaCena, "CelkovaCena")
            ' The total price is shown but cannot be edited here.
            subFormCen.BCalcEditCelkovaCena.Enabled = False
            Me.BindXpoCheckEdit(subFormCen.BCheckEditNezobrazovatCenu, "NezobrazovatCenu")
        Else
            panelTechnickeParametre.LayoutControlItemCena.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The inspections and faults tabs follow their module visibility flags; the other tabs are
    ''' left to the tab control.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost("VtzModulyPrehliadky")
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost("VtzModulyPoruchy")
    End Sub

    ''' <summary>
    ''' Builds a tab's content from page.Name when the tab control asks for it. Most branches create
    ''' a grid panel and bind it to a named collection of EditObject, allow editing and pass Nothing
    ''' for the detail form type.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim uPGprehliadky As New uPanelGridPrehliadkyV3
                uPGprehliadky.Name = "uPanelGridPrehliadky_Polozky"
                uPGprehliadky.DC_Postfix = "Polozky"
                page.AddPanel(uPGprehliadky, LayNew)
                ' Unlike the other tabs, inspections pass EditPrehliadkaVTZV3 as the form type for
                ' their rows.
                uPGprehliadky.InitAsChildEdit(EditObject, "Prehliadky", GetType(EditPrehliadkaVTZV3), Me.AplikaciaWin, True, Nothing, True)


            Case BXtraTabPagePoruchy.Name
                Dim upGporucha As New uPanelGridPorucha
                page.AddPanel(upGporucha, LayNew)
                upGporucha.InitAsChildEdit(EditObject, "Poruchy", Nothing, Me.AplikaciaWin, True, Nothing, True)


            Case BXtraTabPagePrilohy.Name
                Dim upGfile As New uPanelGridFileEcoSun
                page.AddPanel(upGfile, LayNew)
                upGfile.InitAsChildEdit(EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoznamky.Name
                ' Notes use an RTF panel bound directly to the Poznamka property instead of a
                ' child grid.
                Dim uPtextPozn As New RTFpanel
                page.AddUserControl(uPtextPozn, Nothing)
                Me.BindXpoRtfPanel(uPtextPozn, "Poznamka")

            Case BXtraTabPageHarmonogram.Name
                Dim upGharmonogram As New uPanelGridHarmonogramPrehliadok
                page.AddPanel(upGharmonogram, LayNew)
                upGharmonogram.InitAsChildEdit(EditObject, "DefiniciePrehliadok", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim ufPolozkyZar As New uPanelGridPolozkyZariadenia
                page.AddPanel(ufPolozkyZar, LayNew)
                ufPolozkyZar.InitAsChildEdit(EditObject, "Polozky", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageTechnickeParametre.Name
                ' Reuses the field instance whose sub-forms were already bound, then binds only
                ' its inner grid to TechnickeParametre.
                page.AddUserControl(panelTechnickeParametre, LayNew)
                panelTechnickeParametre.UPanelGridTechnickeParametre1.InitAsChildEdit(Me.EditObject, "TechnickeParametre", Nothing, Me.AplikaciaWin, True, Nothing, True)


            Case BXtraTabPageDokumentacia.Name
                Dim upGdokumentaciaNZ As New uPanelGridZoznamDokumentacie
                page.AddPanel(upGdokumentaciaNZ, LayNew)
                upGdokumentaciaNZ.InitAsChildEdit(EditObject, "ZoznamDokumentacie", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageObsluha.Name
                Dim upGobsluha As New uPanelGridObsluhaVTZ
                page.AddPanel(upGobsluha, LayNew)
                upGobsluha.InitAsChildEdit(EditObject, "ObsluhaZariadenia", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageMaterial.Name
                Dim uPGmaterial As New uPanelGridMaterial
                ' The material grid reads its year from RokPolFS, is bound to PolFS and has
                ' editing switched off with ZakazEdit.
                uPGmaterial.RokProperty = "RokPolFS"
                uPGmaterial.DC_Postfix = "material"
                uPGmaterial.ZakazEdit = True
                page.AddPanel(uPGmaterial, LayNew)
                uPGmaterial.InitAsChildEdit(Me.EditObject, "PolFS", Nothing, Me.AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageNedostatky.Name
                Dim uPnedostatky As New uPanelGridZoznamNedostatkovV3
                page.AddPanel(uPnedostatky, LayNew)
                ' This panel uses the shorter InitAsChildEdit overload that takes only the object
                ' and the application.
                uPnedostatky.InitAsChildEdit(EditObject, Me.AplikaciaWin)
        End Select
    End Sub

    ''' <summary>
    ''' Runs only at runtime. A new record is prefilled first, and the pending binding edit is
    ''' committed so that the bound editors show the values just assigned to the object.
    ''' </summary>
    Private Sub EditNezaradeneVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        Me.NovyZaznam()
        BindingContext(EditCollection).EndCurrentEdit()

        ' The title strip inside the sub-form follows the user's PruhNadpis setting and gets a
        ' fixed caption.
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = ePruhNadpis.Zobrazit Then
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Nezaradené zariadenie"
        Else
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
        End If

        ' skryvanie LayoutControlItem, ktore sa neskryva pri standarnom nastavenie Focusable = False
        SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
        ' The schedule button and its layout item follow the VtzModulyPrehliadky module flag.
        SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, _
                                     "VtzModulyPrehliadky")

        ' Repeats the price item visibility so that it holds after the form layout has loaded.
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") Then
            panelTechnickeParametre.LayoutControlItemCena.Visibility = LayoutVisibility.Always
        Else
            panelTechnickeParametre.LayoutControlItemCena.Visibility = LayoutVisibility.Never
        End If

        ' Crane-type and electrical-kind items never apply to this equipment kind.
        SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never
        SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Never

        panelTechnickeParametre.SubFormPodrobnosti1.LayoutControlItemDruhZariadenia.Visibility = LayoutVisibility.Never
        panelTechnickeParametre.SubFormPodrobnosti1.LayoutControlItemOsvedcenie.Visibility = LayoutVisibility.Never

        ' Copies the visibility just set above, so these items end up hidden as well. These lines
        ' must stay after that step.
        panelPripojeneZariadenia.LayoutControlItemElektrickeZariadenie.Visibility = SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility
        panelPripojeneZariadenia.LayoutControlItemZeriavovaDraha.Visibility = SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility
        panelPripojeneZariadenia.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never

        ' The switchboard-items tab is hidden and then taken out of the tab control, so PageInit
        ' never builds it.
        Me.BXtraTabPagePolozkyRozvadzaca.Visibility = False
        Me.BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)
    End Sub

    ''' <summary>
    ''' Does anything only in EditMod.Novy. When opened under a tUmiestnenie, the new record takes
    ''' that location and its organization, both editors show them and are disabled, so a record
    ''' created from a location cannot be moved elsewhere.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod <> ObneDor.Fw.Win.EditMod.Novy Then Exit Sub

        ' Marks the edit buttons as being in the new-record state.
        Me.UcStyriEditTlacitka1.NovyKopia = True
        If ParentObject IsNot Nothing Then
            If TypeOf ParentObject Is tUmiestnenie Then
                CType(Me.EditObject, tVtzZariadenieNezaradene).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(Me.EditObject, tVtzZariadenieNezaradene).Organizacia
                SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False
                CType(Me.EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(Me.EditObject, tVtzZariadenieNezaradene).UmiestnenieObjekt
                SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' After the base creates the new record, the image preview and parent defaults are reapplied
    ''' to it, and focus goes to the evidence number.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        Me.InicializujNahladObrazkaZariadenia()
        Me.NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub

    ''' <summary>
    ''' A change of operation narrows the location lookup and refreshes the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(sender As Object, e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        Me.SetFormText()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia, SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub

    ''' <summary>
    ''' A change of organization narrows the operation and location lookups and refreshes the
    ''' caption. With the Livonec flag on, an organization chosen and no evidence number yet, it
    ''' builds a number prefix from the organization's IdOrganizacie.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As System.EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        Me.SetFormText()

        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Livonec Then
            If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso Not (DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue)) Then
                Dim organ As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                If organ.IdOrganizacie IsNot Nothing Then
                    Dim pridComcislo As String = String.Empty
                    Dim zacalCislovanie As Boolean = False
                    ' Digits are collected from the first character between 1 and 9, so leading
                    ' zeros are skipped and other characters are dropped, up to four digits. For
                    ' example "AB0120-7" starts at '1' and gives "1207". An id with fewer digits
                    ' gives a shorter prefix, possibly an empty one.
                    For i = 0 To organ.IdOrganizacie.Length - 1
                        If organ.IdOrganizacie(i) > "0"c AndAlso organ.IdOrganizacie(i) <= "9"c Then zacalCislovanie = True
                        If zacalCislovanie Then
                            Dim cislo As Char = VratCislo(organ.IdOrganizacie(i))
                            If cislo <> ControlChars.NullChar Then pridComcislo += CStr(cislo)
                            If pridComcislo.Length = 4 Then Exit For
                        End If
                    Next
                    ' The organization is set on the object before the number, then the editor is
                    ' synced with the object's value.
                    Me.EditObjectZariadenie.Organizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                    Me.EditObjectZariadenie.EvidencneCislo = pridComcislo
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = Me.EditObjectZariadenie.EvidencneCislo
                    ' The prefix goes to DataSpolFun.DoplnEanOver with tZariadenie.EvidencneCislo
                    ' as the type and property pair. A non-Nothing result replaces the number on
                    ' the object and in the editor.
                    Dim vyplnEan As String = DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue.ToString, Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                    If vyplnEan IsNot Nothing Then
                        Me.EditObjectZariadenie.EvidencneCislo = vyplnEan
                        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = Me.EditObjectZariadenie.EvidencneCislo
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a digit unchanged. For any other character it returns CChar of an empty string,
    ''' which the caller skips by comparing with ControlChars.NullChar.
    ''' </summary>
    Private Function VratCislo(znak As Char) As Char
        If znak >= "0"c AndAlso znak <= "9"c Then
            Return CChar(znak)
        Else
            Dim vystup = CChar(String.Empty)
            Return vystup
        End If
    End Function

    ''' <summary>
    ''' Both the operation and the location lookups are filtered by the selected organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie, SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Rebuilds the caption from "Zariadenie" and appends " / name" for each lookup that has a
    ''' value, in the order organization, operation, location. For example, with only an operation
    ''' "P1" chosen, the caption is "Zariadenie / P1".
    ''' </summary>
    Private Sub SetFormText()
        Me.Text = "Zariadenie"
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim organ As tOrganizacia = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
            Me.Text = String.Format("{0} / {1}", Me.Text, organ.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prev As tPrevadzka = CType(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue, tPrevadzka)
            Me.Text = String.Format("{0} / {1}", Me.Text, prev.Nazov)
        End If
        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim ume As tUmiestnenie = CType(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            Me.Text = String.Format("{0} / {1}", Me.Text, ume.Popis)
        End If
    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub EditNezaradeneVTZ_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub


    ''' <summary>
    ''' Override that refreshes the image preview when the base runs its form load.
    ''' </summary>
    Public Overrides Sub FormLoad()
        Me.InicializujNahladObrazkaZariadenia()
    End Sub

    ''' <summary>
    ''' The main image is editable only when there is an object, its ZakazanySave is off, the form
    ''' is not in Zobrazenie mode and the save button is enabled.
    ''' </summary>
    Private Sub InicializujNahladObrazkaZariadenia()
        SubFormZariadenieVTZ1.InicializujHlavnyObrazok(Me.EditObjectZariadenie, Me.EditUnitOfWork, (Me.EditObjectZariadenie IsNot Nothing) AndAlso (Not CType(Me.EditObjectZariadenie, tZariadenie).ZakazanySave) AndAlso Me.EditMod <> ObneDor.Fw.Win.EditMod.Zobrazenie AndAlso Me.BarButtonItemUloz.Enabled)
    End Sub

    ' definicia prehliadok
    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        ' Generates inspection definitions into the object's DefiniciePrehliadok from its current
        ' Skupina.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(Me.EditObject, "ZariadenieNezaradene", CType(Me.EditObject, tVtzZariadenieNezaradene).Skupina, CType(Me.EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok)
    End Sub

    ''' <summary>
    ''' The group lookup is enabled while DefiniciePrehliadok is empty and disabled once it has
    ''' rows. With no object or a Nothing collection, the lookup is left as it was.
    ''' </summary>
    Public Sub EditNezaradeneVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If Me.EditObject IsNot Nothing Then
            Dim kol As XPCollectionSun = CType(Me.EditObject, tVtzZariadenieNezaradene).DefiniciePrehliadok
            If kol IsNot Nothing Then
                If kol.Count < 1 Then
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
