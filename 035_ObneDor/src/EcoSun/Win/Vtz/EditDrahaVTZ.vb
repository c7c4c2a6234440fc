' Provides the edit form for a tVtzZariadenieDraha record held in EditObject inside
' EditUnitOfWork, binding sub-form controls to its properties. The parameterised constructor runs
' InitProperties, which binds the main, detail, connected-device and price sections and adds the
' inspection-schedule panel. The remaining tab pages get their child grids only when PageInit
' fires for them. On Load, NovyZaznam pre-fills organisation and location for a new record opened
' under a tUmiestnenie, and layout items are shown or hidden from global settings. Organisation
' and operation changes narrow dependent lookup filters and rebuild the caption, and the group
' lookup is locked while inspection definitions exist.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Model
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace EcoSun.Win.Vtz
''' <summary>
''' The edited object is always cast to tVtzZariadenieDraha, or to its tZariadenie view for shared
''' fields. So EditObject must hold that type whenever this form is built through the parameterised
''' constructor.
''' </summary>
Public Class EditDrahaVTZ
    Inherits EditZariadenieBase

#Region "Konstruktory"
    'Konstruktory
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.


    End Sub

    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings reach into sub-form
    ''' controls that only exist after it. In design mode the bindings are skipped, since there is
    ''' no application data or unit of work to bind to.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then InitProperties()

        oPomocnyObjekt = CType(EditObject, tVtzZariadenieDraha)

    End Sub
#End Region

    ''' <summary>
    ''' Typed shortcut over EditObject. The cast fails if EditObject holds any other type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As tVtzZariadenieDraha
        Get
            Return CType(EditObject, tVtzZariadenieDraha)
        End Get
    End Property

    ''' <summary>
    ''' Binds every edit control to a property of EditObject through the base-class BindXpo helpers,
    ''' then calls the section initialisers and attaches the schedule panel. All lookup collections
    ''' are created on EditUnitOfWork, so chosen objects belong to the same session as the edited
    ''' record.
    ''' </summary>
    Private Sub InitProperties()
        ' The device kind is fixed to 10 before any binding happens. The group, measurement-kind
        ' and technical-parameter lookups below filter on that same value, so the kind and the
        ' offered choices stay consistent.
        CType(EditObject, tZariadenie).DruhVtz = CType(10, EnumDruhVTZ)
        oPomocnyObjekt = CType(10, EnumDruhVTZ)
        ' The EAN text edit is given the unit of work, the tZariadenie type and the EvidencneCislo
        ' property name before it is bound, so it knows which persistent field its value belongs
        ' to.
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo, NameOf(tZariadenie.EvidencneCislo))
        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditNazov, NameOf(tZariadenie.Nazov))

        BindXpoTextEdit(SubFormZariadenieVTZ1.BTextEditVyrobneCislo,
                        NameOf(tZariadenie.SerioveCislo))

        ' Offers only tSkupinaVtz rows whose DruhVtz equals the kind set above, through a
        ' parameterised criteria. The dropdown shows each row's code and name.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh, NameOf(tSkupinaVtz.SkupinaKod),
            New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse(NameOf(tSkupinaVtz.DruhVtz) & " = ?", CType(10, EnumDruhVTZ))),
            NameOf(tZariadenie.Skupina) + "!",
            NameOf(tSkupinaVtz.SkupinaKod),
            NameOf(tSkupinaVtz.SkupinaNazov))

        BindXpoDateEdit(SubFormZariadenieVTZ1.BDateEditDatumZaradenia,
                        NameOf(tZariadenie.DatumZaradenia))

        ' Uses a server-mode collection source for organisations, so rows are fetched on demand
        ' rather than loaded all at once. The grid shows each organisation's name and full postal
        ' address.
        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia,
            NameOf(tOrganizacia.Nazov),
            New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)),
            NameOf(tZariadenie.Organizacia) + "!",
            New String() {NameOf(tOrganizacia.Nazov),
            tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)

        BindXpoGridLookup(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka,
                          NameOf(tOrganizaciaBase.Nazov),
                          New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)),
                          NameOf(tZariadenie.Prevadzka) + "!", New String() {NameOf(tOrganizaciaBase.Nazov)}, 0)

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie,
                      NameOf(tUmiestnenie.Popis),
                      New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)),
                      tZariadenie.Fields.UmiestnenieObjekt.PropertyName + "!",
                      NameOf(tUmiestnenie.Popis))

        ' Responsible users are limited by a criteria built from the global VtzZodpovedni setting
        ' and passed to XpColPlatniUzivatelia. The dropdown lists login, surname and first name.
        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoZodpovedny,
                      NameOf(tUzivatel.LoginMeno),
                      DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, DataSpolfunEcoSun.DajCriteriaZodpovedni(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzZodpovedni)),
                      NameOf(tZariadenie.Technik) + "!",
                      NameOf(tUzivatel.LoginMeno),
                      NameOf(tUzivatel.Priezvisko),
                      NameOf(tUzivatel.Meno))

        BindXpoLookup(SubFormZariadenieVTZ1.BLookUpEditXnoStav,
                      NameOf(tStavZariadenia.Nazov),
                      New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)),
                      NameOf(tZariadenie.Stav) + "!",
                      NameOf(tStavZariadenia.Nazov))

        BindXpoCheckEdit(SubFormZariadenieVTZ1.BCheckEditVyhovujePrevadzke,
                         tZariadenie.Fields.VyhovujePrevadzke.PropertyName)


        ' Splits the remaining bindings by sub-form. InitCena also decides whether the price group
        ' is visible at all.
        InitPodrobnosti()

        InitTechnickeParametre()

        InitPripojeneZariadenia()

        InitCena()


        ' The schedule panel is a field created with the form, not a lazily built page, because
        ' its ZmenaRiadkovGridu event must be handled from the start. This is why the Harmonogram
        ' case in PageInit does nothing.
        BXtraTabPageHarmonogram.AddPanel(panelHarmonogram, LayNew)
        panelHarmonogram.InitAsChildEdit(EditObject,
                                        tZariadenie.Fields.DefiniciePrehliadok.PropertyName,
                                        Nothing,
                                        AplikaciaWin, True, Nothing, True)
    End Sub

#Region "Podrobnosti"
    ''' <summary>
    ''' Binds the detail sub-form. The measurement-kind and technical-parameter lookups use the same
    ''' kind-10 filter as the group lookup, while the device-kind lookup is left unfiltered.
    ''' </summary>
    Private Sub InitPodrobnosti()
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditRokVyroby,
                        NameOf(tVtzZariadenieDraha.RokVyroby))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditVyrobca,
                        NameOf(tVtzZariadenieDraha.Vyrobca))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditTypoveOznacenie,
                    NameOf(tVtzZariadenieDraha.TypoveOznacenie))
        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditPopisZariadenia,
            NameOf(tVtzZariadenieDraha.Popis))
        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhMerania,
                      NameOf(tDruhMerania.Nazov),
                      New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania),
                                CriteriaOperator.Parse(NameOf(tDruhMerania.DruhVtz) & " = ?", CType(10, EnumDruhVTZ))),
                      NameOf(tVtzZariadenieDraha.DruhMerania) + "!",
                      NameOf(tDruhMerania.Nazov))

        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoTechnickeParametre,
                      NameOf(tDruhTechnickehoParametra.Nazov),
                      New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra),
                                CriteriaOperator.Parse(NameOf(tDruhTechnickehoParametra.DruhVtz) & " = ?", CType(10, EnumDruhVTZ))),
                      NameOf(tVtzZariadenieDraha.DruhTechnickehoParametra) + "!",
                      NameOf(tDruhTechnickehoParametra.Nazov))

        BindXpoLookup(SubFormPodrobnosti1.BLookUpEditXnoDruhZariadenia,
                      NameOf(tDruhZariadeniaDraha.Popis),
                      New XPCollectionSun(EditUnitOfWork, GetType(tDruhZariadeniaDraha)),
                      NameOf(tVtzZariadenieDraha.DruhZariadeniaDraha) + "!",
                      NameOf(tDruhZariadeniaDraha.Popis))

        BindXpoTextEdit(SubFormPodrobnosti1.BTextEditOsvedcenie,
                        NameOf(tVtzZariadenieDraha.Osvedcenie))
    End Sub

    Private Sub InitTechnickeParametre()

    End Sub

    ''' <summary>
    ''' The connected electrical device can be any tVtzZariadenieElektricke in the session. Each row
    ''' shows its name and serial number.
    ''' </summary>
    Private Sub InitPripojeneZariadenia()
        BindXpoLookup(SubFormPripojeneZariadenia1.BLookUpEditXnoElektrickeZariadenie,
                      NameOf(tVtzZariadenieElektricke.Nazov),
                      New XPCollectionSun(EditUnitOfWork, GetType(tVtzZariadenieElektricke)),
                      NameOf(tVtzZariadenieDraha.ZariadenieElektricke) + "!",
                      NameOf(tVtzZariadenieElektricke.Nazov),
                      NameOf(tVtzZariadenieElektricke.SerioveCislo))

    End Sub

    ''' <summary>
    ''' Adds a control to the price layout group as a single item with its caption hidden, so the
    ''' control fills the whole item area. The item name is the field name prefixed with "Lay", so
    ''' passing "panelCena" yields "LaypanelCena".
    ''' </summary>
    Private Function CreateLayoutItem(ByVal pole As String, ByVal ctrl As Control) As DevExpress.XtraLayout.LayoutControlItem
        Dim res As DevExpress.XtraLayout.LayoutControlItem
        res = LayoutControlGroupCena.AddItem(pole, ctrl)
        res.Text = pole
        res.Name = "Lay" + pole
        res.FillControlToClientArea = True
        res.TextVisible = False
        Return res
    End Function

    ''' <summary>
    ''' Created only when invoicing is enabled, so it stays Nothing otherwise. Any new code using it
    ''' needs the same visibility check first.
    ''' </summary>
    Dim panelCena As subFormCena

    ''' <summary>
    ''' The price section is built only when the VtzModulyFakturacia visibility setting is on;
    ''' otherwise the whole group is hidden and no price controls exist.
    ''' </summary>
    Private Sub InitCena()
        If AplikaciaData.DajViditelnost(NameOf(NastavenieGlobal.VtzModulyFakturacia)) Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always

            panelCena = New subFormCena
            CreateLayoutItem(NameOf(panelCena), panelCena)

            BindXpoTextEdit(panelCena.BCalcEditCena, NameOf(tZariadenie.Cena))
            BindXpoTextEdit(panelCena.BCalcEditCelkovaCena, NameOf(tZariadenie.CelkovaCena))
            ' The total price is bound for display only, so the user cannot edit it directly.
            panelCena.BCalcEditCelkovaCena.Enabled = False
            BindXpoCheckEdit(panelCena.BCheckEditNezobrazovatCenu, NameOf(tZariadenie.NezobrazovatCenu))
        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Page visibility is decided before pages are built. The inspection and fault tabs follow
    ''' their module settings.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(ByVal tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPagePrehliadky.Visibility = AplikaciaData.DajViditelnost(NameOf(NastavenieGlobal.VtzModulyPrehliadky))
        BXtraTabPagePoruchy.Visibility = AplikaciaData.DajViditelnost(NameOf(NastavenieGlobal.VtzModulyPoruchy))

    End Sub

    ''' <summary>
    ''' Each tab page is populated on first initialisation by matching its name. Every grid page
    ''' gets a child panel bound to one collection property of EditObject, so page contents are only
    ''' created when a page is actually used.
    ''' </summary>
    Private Sub BXtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPagePrehliadky.Name
                Dim up As New uPanelGridPrehliadky With {.Name = "uPanelGridPrehliadky_Polozky",
                                                         .DC_Postfix = "Polozky"}

                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.Prehliadky), Nothing, AplikaciaWin, True, Nothing, True)


            Case BXtraTabPagePoruchy.Name
                Dim up As New uPanelGridPorucha
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.Poruchy), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePrilohy.Name
                Dim up As New uPanelGridFileEcoSun
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.Prilohy), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPagePoznamky.Name
                Dim up As New RTFpanel
                page.AddUserControl(up, Nothing)
                BindXpoRtfPanel(up, NameOf(tVtzZariadenieElektricke.Poznamka))

            ' Intentionally empty, because the schedule panel was already attached in
            ' InitProperties.
            Case BXtraTabPageHarmonogram.Name

            Case BXtraTabPagePolozkyZariadenia.Name
                Dim up As New uPanelGridPolozkyZariadenia
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.Polozky), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageTechnickeParametre.Name

                Dim up As New uPanelGridTechnickeParametre

                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.TechnickeParametre), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageBezpecnostnePrislusenstvo.Name

                Dim up As New uPanelGrid
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tZariadenie.BezpecnostnePrislusenstva), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageDokumentacia.Name
                Dim up As New uPanelGridZoznamDokumentacie()
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tZariadenie.ZoznamDokumentacie), Nothing, AplikaciaWin, True, Nothing, True)

            Case BXtraTabPageObsluha.Name
                Dim up As New uPanelGridObsluhaVTZ
                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.ObsluhaZariadenia), Nothing, AplikaciaWin, True, Nothing, True)


            ' The material grid is marked read-only through ZakazEdit and is bound to the PolFS
            ' collection, with RokPolFS as its year property.
            Case BXtraTabPageMaterial.Name
                Dim up As New uPanelGridMaterial With {.DC_Postfix = "material",
                                                       .RokProperty = "RokPolFS",
                                                       .ZakazEdit = True
                                                       }

                page.AddPanel(up, LayNew)
                up.InitAsChildEdit(EditObject, NameOf(tVtzZariadenieDraha.PolFS), Nothing, AplikaciaWin, True, Nothing, True)
        End Select
    End Sub

    ''' <summary>
    ''' Runs after the constructor's bindings are in place. The same invoicing check as in InitCena
    ''' is repeated here on every load.
    ''' </summary>
    Private Sub EditDrahaVTZ_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' Pre-fills organisation and location for a new record first, before the current edit is
        ' committed and the layout is adjusted.
        NovyZaznam()

        ' Commits pending edits on the binding for EditCollection, so that values set during
        ' pre-fill are pushed through the binding before the form is shown.
        BindingContext(EditCollection).EndCurrentEdit()

        ' The device caption item is shown only when the user's PruhNadpis setting is 0; any other
        ' value hides it.
        If AplikaciaData.NastaveniaFw.Uzivatel.PruhNadpis = 0 Then
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Text = "Žeriavová dráha"
        Else
            SubFormZariadenieVTZ1.LayoutControlItemZariadenie.Visibility = LayoutVisibility.Never
        End If

        ' Skrytie poloziek na formulary

        SkryLayoutItem(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka, SubFormZariadenieVTZ1.LayoutControlItemPrevadzka)
        ' The schedule-generation button follows the VtzModulyPrehliadky setting, like the
        ' inspection tab.
        SkryLayoutItemForButton(SubFormZariadenieVTZ1.BSimpleButtonHarmonogramPrehliadok, SubFormZariadenieVTZ1.LayoutControlItemTlacidloHarmonogram, NameOf(NastavenieGlobal.VtzModulyPrehliadky))


        If AplikaciaData.DajViditelnost(NameOf(NastavenieGlobal.VtzModulyFakturacia)) Then
            LayoutControlGroupCena.Visibility = LayoutVisibility.Always
        Else
            LayoutControlGroupCena.Visibility = LayoutVisibility.Never
        End If


        ' A kind of 20 hides the connected-device group and shows the electrical-kind item.
        ' Because InitProperties sets the kind to 10, the else branch applies unless DruhVtz
        ' changes after that.
        If CType(EditObjectZariadenie, tZariadenie).DruhVtz = 20 Then
            LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Never
            SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Always
        Else
            LayoutControlGroupPripojeneZariadenia.Visibility = LayoutVisibility.Always
            SubFormZariadenieVTZ1.LayoutControlItemDruhElektrickehoZariadenia.Visibility = LayoutVisibility.Never
        End If

        ' Only the electrical-device link is offered on this form. The crane-runway,
        ' pressure-vessel and lifting-type items are hidden.
        SubFormZariadenieVTZ1.LayoutControlItemTypZdvihaciehoZariadenia.Visibility = LayoutVisibility.Never
        SubFormPripojeneZariadenia1.LayoutControlItemElektrickeZariadenie.Visibility = LayoutVisibility.Always
        SubFormPripojeneZariadenia1.LayoutControlItemZeriavovaDraha.Visibility = LayoutVisibility.Never
        SubFormPripojeneZariadenia1.LayoutControlItemTlakovaNadoba.Visibility = LayoutVisibility.Never

        ' The switchboard-items page is hidden and removed from the tab control, so PageInit never
        ' builds it.
        BXtraTabPagePolozkyRozvadzaca.Visibility = False
        BXtraTabControl1.TabPages.Remove(BXtraTabPagePolozkyRozvadzaca)

    End Sub

#Region "Objekt"
    ''' <summary>
    ''' Acts only when EditMod is 0 and the parent is a tUmiestnenie. The record then takes the
    ''' parent's organisation and the parent itself as location, and both lookups are locked so the
    ''' user cannot move the record elsewhere.
    ''' </summary>
    Private Sub NovyZaznam()

        If EditMod = 0 Then
            UcStyriEditTlacitka1.NovyKopia = True
            If ParentObject IsNot Nothing Then
                If TypeOf (ParentObject) Is tUmiestnenie Then
                    CType(EditObject, tVtzZariadenieDraha).Organizacia = CType(ParentObject, tUmiestnenie).Organizacia
                    ' The control value is set as well as the object property, so the lookup shows
                    ' the new value right away.
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue = CType(EditObject, tVtzZariadenieDraha).Organizacia
                    SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.Enabled = False

                    CType(EditObject, tVtzZariadenieDraha).UmiestnenieObjekt = CType(ParentObject, tUmiestnenie)
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue = CType(EditObject, tVtzZariadenieDraha).UmiestnenieObjekt
                    SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.Enabled = False

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' After the base class prepares a new record, the same pre-fill runs again and focus moves to
    ''' the registration-number field.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        NovyZaznam()
        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.Focus()
    End Sub

#Region "Nastavenie form po zmene organizácie a používatela"
    ''' <summary>
    ''' Fired by the sub-form when the operation changes. It re-filters the location, organisation
    ''' and operation lookups and refreshes the caption.
    ''' </summary>
    Private Sub ZmenaPriPrevadzke(ByVal sender As Object, ByVal e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaPrevadzky
        NastavLookupyPodlaOrganizacieAPrevadzky()
        SetFormText()

    End Sub

    Private Sub NastavLookupyPodlaOrganizacieAPrevadzky()
        SpolFunES.NastavFilterPodlaOrganizacieAPrevadzky(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie,
                                                      SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia,
                                                      SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka)
    End Sub


    ''' <summary>
    ''' Fired by the sub-form when the organisation changes. The prefix logic runs only when the
    ''' Livonec flag is set, an organisation is chosen and the registration number is still empty,
    ''' so an existing number is never overwritten.
    ''' </summary>
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.ZmenaOrganizacie
        NastavLookupyPodlaOrganizacie()
        SetFormText()

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Livonec Then

            ' EAN
            If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) AndAlso (Not DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue)) Then
                ' Builds a prefix of up to four digits from IdOrganizacie. Collection starts at
                ' the first digit from 1 to 9, which skips leading zeros, and later non-digits
                ' contribute nothing. For example, "00A12B34" gives "1234", "0012" gives "12", and
                ' an all-zero or digit-free id gives an empty prefix.
                Dim org As tOrganizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
                If Not org.IdOrganizacie Is Nothing Then
                    Dim EvidencneCislo As String = String.Empty
                    Dim PrvyPrvok As Boolean = False
                    For i As Integer = 0 To org.IdOrganizacie.Length - 1
                        ' 2. Vráti číslo na i-tej pozícii
                        If org.IdOrganizacie.Chars(i) > "0"c AndAlso org.IdOrganizacie.Chars(i) <= "9"c Then PrvyPrvok = True
                        If (PrvyPrvok) Then
                            EvidencneCislo += VratCislo(org.IdOrganizacie.Chars(i))
                            ' Stops as soon as four digits are collected, so longer ids are
                            ' truncated.
                            If (EvidencneCislo.Length = 4) Then Exit For
                        End If
                    Next

                    ' Writes the organisation and the prefix to the object and mirrors the prefix
                    ' into the text edit. The EAN completion call then reads the prefix from that
                    ' control.
                    CType(EditObjectZariadenie, tZariadenie).Organizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
                    CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = EvidencneCislo
                    SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo


                    ' The prefix is passed to DoplnEanOver together with the
                    ' tZariadenie.EvidencneCislo type and property pair. The number is replaced
                    ' only when a non-Nothing result comes back; otherwise the short prefix stays
                    ' as the registration number.
                    Dim EvidencnyNumber13 = ObneDor.Fw.Data.DataSpolFun.DoplnEanOver(EditUnitOfWork, SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue, Nothing,
                      New Tuple(Of Type, String)(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))

                    ' ak je vratene cislo tak cele 13 miestne cislo je validne
                    If Not EvidencnyNumber13 Is Nothing Then
                        CType(EditObjectZariadenie, tZariadenie).EvidencneCislo = EvidencnyNumber13
                        SubFormZariadenieVTZ1.BTextEditEANEvidencneCislo.EditValue = CType(EditObjectZariadenie, tZariadenie).EvidencneCislo
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the character as a one-character string when it is a digit 0 to 9, otherwise an
    ''' empty string. This lets the loop above concatenate without extra checks.
    ''' </summary>
    Private Function VratCislo(znak As Char) As String
        If (znak >= "0"c AndAlso znak <= "9"c) Then
            Return znak
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Narrows both the operation and the location lookups to the selected organisation.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka,
                                               SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
        SpolFunES.NastavFilterPodlaOrganizacie(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie,
                                               SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia)
    End Sub

    ''' <summary>
    ''' Rebuilds the caption from scratch on each call by appending organisation, operation and
    ''' location names that have values. For example, with an organisation and a location but no
    ''' operation, it becomes "Zariadenie / &lt;org name&gt; / &lt;location description&gt;".
    ''' </summary>
    Private Sub SetFormText()
        Text = "Zariadenie"

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue) Then
            Dim org As tOrganizacia = SubFormZariadenieVTZ1.BGridLookUpEditXnoOrganizacia.EditValue
            Text = String.Format("{0} / {1}", Text, org.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim prev As tPrevadzka = SubFormZariadenieVTZ1.BGridLookUpEditXnoPrevadzka.EditValue
            Text = String.Format("{0} / {1}", Text, prev.Nazov)
        End If

        If DataSpolFun.MaHodnotu(SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue) Then
            Dim um As tUmiestnenie = SubFormZariadenieVTZ1.BLookUpEditXnoUmiestnenie.EditValue
            Text = String.Format("{0} / {1}", Text, um.Popis)
        End If

    End Sub

#End Region

    Private Sub PopisSchopny()

    End Sub

    Private Sub BCheckEditVyhovujePrevadzke_CheckedChanged(sender As Object, e As EventArgs)
        PopisSchopny()
    End Sub

    Private Sub EditDrahaVTZ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Systemove.IsDesignMode Then Exit Sub

        PopisSchopny()
    End Sub

#End Region

    Public Overrides Sub FormLoad()
        PopisSchopny()

    End Sub

    Private Sub BSimpleButtonHarmonogramPrehliadok_Click(sender As Object, e As EventArgs) Handles SubFormZariadenieVTZ1.TlacidloHarmonogramPrehliadok
        ' Generation is keyed on the record's Skupina and writes into its DefiniciePrehliadok
        ' collection. This is why the group lookup is locked below once definitions exist.
        SpolocneFunkcieVtz.GenerujDefiniciePrehliadok(Me.EditObject, "ZariadenieDraha", CType(Me.EditObject, tVtzZariadenieDraha).Skupina, CType(EditObject, tVtzZariadenieDraha).DefiniciePrehliadok)
    End Sub

    Public WithEvents panelHarmonogram As New uPanelGridHarmonogramPrehliadok

    ''' <summary>
    ''' Runs whenever the schedule grid's rows change. The group lookup stays editable only while
    ''' there are no inspection definitions, so the group cannot be changed after definitions were
    ''' generated from it.
    ''' </summary>
    Public Sub EditDrahaVTZ_ZmenaRiadkovGridu() Handles panelHarmonogram.ZmenaRiadkovGridu
        If EditObject Is Nothing Then Exit Sub

        Dim DefPrehl As XPCollectionSun = CType(EditObject, tVtzZariadenieDraha).DefiniciePrehliadok
        If DefPrehl Is Nothing Then Exit Sub

        If DefPrehl.Count < 1 Then
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = True
        Else
            SubFormZariadenieVTZ1.BLookUpEditXnoSkupinaDruh.Enabled = False

        End If

    End Sub

#Disable Warning IDE1006 ' Štýl pomenovania
    ''' <summary>
    ''' Forwards layout upgrade events to the base LayoutUpgradeReset with the same sender and
    ''' arguments.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
#Enable Warning IDE1006 ' Štýl pomenovania
        LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
