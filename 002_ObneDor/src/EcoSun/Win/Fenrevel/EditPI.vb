' Defines the edit form for a document that its own caption calls "Príjem interný", built on
' EditDokladInterny. The constructor taking EditDetailParametre hands designer controls to
' base-class fields and sets up data bindings through InitProperties. It then calls
' InitBaseControls and sets the bar colour. Tab pages are filled lazily in PageInit, and their
' visibility comes from application settings and licences. Load and Shown adjust the edit mode,
' title and appearance. After saving, a batch dialog may open for the linked counter-document.
Namespace EcoSun.Win.Fenrevel
Public Class EditPI
    Inherits EditDokladInterny

    ''' <summary>
    ''' Casts the base AplikaciaData to the application-specific type, so that its licence and
    ''' shared-setting members can be reached.
    ''' </summary>
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Unlike the constructor taking parameters, this one calls neither InitProperties nor
    ''' InitBaseControls, so no bindings or base control fields are set up.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Toto volanie je vyžadované projektantom.
        InitializeComponent()

        'Pridajte kód inicializácie po volaní InitializeComponent().
    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované projektantom (výstup z Návrhára Windows Form).
        InitializeComponent()
        ' Runs after InitializeComponent because it reads designer-created controls, and before
        ' InitBaseControls so the p-prefixed members are already assigned when that call runs.
        InitProperties()
        'Tieto dve volania je vhodne davat radsej po volani InitializeComponent ako napr. v UsedpPri ined vypadkoch
        InitBaseControls()
        BarBackgroundColor = Data.Konstanty.BackColorPI
    End Sub

    Private Sub EditPI_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' In the designer, skips the runtime mode changes below.
        If DesignMode Then
            Return
        End If

        ' Turns a pending NovaPDF request into a new-copy edit once, resetting the flag so a later
        ' Load does not repeat the switch.
        If NovaPDF Then
            NovaPDF = False
            EditMod = Fw.Win.EditMod.NovyCopy
        End If


        If EditMod = Fw.Win.EditMod.Prezeranie Then
            If EditDokladPIVI.JePrevodVyroba() Then
            End If
        End If
    End Sub


    Private Sub InitProperties()
        If EditMod = Fw.Win.EditMod.Oprava Then
            If EditDokladPIVI.JePrevodVyroba() Then
            End If
        End If

        ' These assignments pass this form's concrete controls to base-class members, which then
        ' work with them by role.
        pbLayoutZakazka = LayouZakazka
        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka
        pSplitterItemPolozky = SplitterItemPolozky

        pbLookUpTypDokladu = BLookUpTypDokladu
        pbLookUpEditZodpovedny = BLookUpEditZodpovedny
        pbLookUpEditSklad = BLookUpEditSklad
        pbLookUpEditProtiSklad = BLookUpEditProtiSklad
        pBLookUpEditXpcHS = BLookUpEditXpcHS
        pbTextEditPopis = BTextEditPopis
        pbTextEditCisloDL = BTextEditCisloDL
        pbLayCtrlSklad = LayCtrlSklad
        pbLayCtrlProtiSklad = LayCtrlProtiSklad

        ' Binds the date editor to the document's "Datum" property by name, so a renamed property
        ' would break the binding only at runtime.
        BindXpoTextEdit(BDateEditDatUctPln, "Datum")
        pXtraTabControl = XtraTabControl1
        pTabPagePolozky = TabPagePolozky

        pSearchLookUpEditLinqZariadenie = BSearchLookUpEditLinqZariadenie
        pBSearchLookUpEditOrganizacia = BSearchLookUpEditLinqOrganizacia
        pBLookUpEditFaktAdresa = BLookUpEditXnoFaktAdresa
        pBLookUpEditAdresaDorucenia = BLookUpEditXnoPrijemca
        pBSearchLookUpEditPracovnik = BSearchLookUpEditLinqPrac

        pLayoutZariadenie = LayoutZariadenie

        pLayoutzamestnanec = LayoutControlItemPrac
        pLayoutOrganizacia = LayoutOrganizacia
        pLayoutFaktAdresa = LayoutFaktAdresa
        pLayoutPrijemca = LayoutPrijemca

        pbLayVyrobnyPrikaz = layVP
        pBSearchLookUpEditVyrobnyPrikaz = BLookUpEditVP

        pCheckNezobrazitSkener = BCheckEditNezobrazitSkener
        BindXpoCheckEdit(BCheckEditDL, "DL")
        BindXpoTextEdit(BTextEditPoznamka2, "Poznamka2")

        ' When this shared flag is set, the crates item is shown and bound to "Prepravky".
        ' Otherwise it is hidden, removed from the layout customization form and left unbound.
        If AplikaciaData.SpolocneAppData.Galvovik Then
            BLayoutControlItemPrepravky.ShowInCustomizationForm = True
            BLayoutControlItemPrepravky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BTextEditPrepravky, "Prepravky")
        Else
            BLayoutControlItemPrepravky.ShowInCustomizationForm = False
            BLayoutControlItemPrepravky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If AplikaciaData.SpolocneAppData.VeldeTro Then
            ' The lookup's list is an XPCollectionSun over tStupenPravo that uses the form's
            ' EditUnitOfWork, so its items belong to the same unit of work as the edited document.
            BindXpoGridLookup(BGridLookUpEditXnoOddelenie, "Nazov",
                              New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tStupenPravo)), "BjOddelenie!",
                              {String.Format("{0}", "Nazov")}, 0)
            BLayoutControlItemOddelenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemOddelenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If AplikaciaData.SpolocneAppData.Welbenex Then
            BLayoutControlItemDopravcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemNajomcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' Uses a plain WinForms binding to EditDokladPIVI.Prevzal with formatting enabled,
            ' rather than a BindXpo helper.
            BTextEditNajomcaWELBENEX.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditDokladPIVI, "Prevzal", True))
            ' The carrier editor is only handed to the base field here; this method adds no
            ' binding for it.
            pbTextEditDopravcaMeno = BTextEditDopravcaWELBENEX
        Else
            BLayoutControlItemDopravcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemNajomcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        InitPanels()
    End Sub

    ''' <summary>
    ''' Builds each tab's content the first time that page is initialised. Only the items panel is
    ''' kept in a field; the other panels stay local to this handler.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then

            puPanelGridPol = New uPanelGridPol
            puPanelGridPol.DC_Postfix = "PI"
            InitpuPanelGridPol()
            page.AddPanel(puPanelGridPol, MyBase.LayNew)
            ' The items grid is the only child panel given an edit form type (EditPolPI).
            ' Attachments, contacts, batches and positions pass Nothing.
            puPanelGridPol.InitAsChildEdit(MyBase.EditObject, "Polozky", GetType(EditPolPI), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePrilohy Then
            Dim ucPanelGrid As New uPanelGridFileEcoSun
            page.AddPanel(ucPanelGrid, MyBase.LayNew)
            ucPanelGrid.InitAsChildEdit(MyBase.EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePoznamka Then
            Dim PoznamkaRTF As New Fw.Win.RTFpanel
            page.AddUserControl(PoznamkaRTF, Nothing)
            MyBase.BindXpoRtfPanel(PoznamkaRTF, "Poznamka")
            PoznamkaRTF.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageTexty Then
            Dim ucPageTexty As New uPanelDvaTexty
            page.AddUserControl(ucPageTexty, Nothing)
            MyBase.BindXpoRtfPanel(ucPageTexty.RtFpanelVrchny, "TextVrchny")
            MyBase.BindXpoRtfPanel(ucPageTexty.RtFpanelSpodny, "TextSpodny")
            ucPageTexty.RtFpanelVrchny.SablonaKluc = "Hlavicka"
            ucPageTexty.RtFpanelSpodny.SablonaKluc = "Hlavicka"
        ElseIf page Is TabPageKontacia Then
            Dim ucPanelGridKontacie As New uPanelGridKontacie
            page.AddPanel(ucPanelGridKontacie, MyBase.LayNew)
            ' Unlike the other panels, this one receives its DC_Postfix after AddPanel and uses
            ' "SKL" rather than "PI".
            ucPanelGridKontacie.DC_Postfix = "SKL"
            ucPanelGridKontacie.InitAsChildEdit(MyBase.EditObject, "GetKontacieSkl", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPageSarze Then
            Dim ucPanelGridSarze As New uPanelGridSarza
            ucPanelGridSarze.DC_Postfix = "PI"
            page.AddPanel(ucPanelGridSarze, MyBase.LayNew)
            ucPanelGridSarze.InitAsChildEdit(MyBase.EditObject, "Sarze", Nothing, AplikaciaWin, True, Nothing, True)
            ' Batches and positions are switched to view-only after InitAsChildEdit has run.
            ucPanelGridSarze.jePrezeraciMod = True
            ucPanelGridSarze.ZakazEdit = True
        ElseIf page Is TabPagePozicie Then
            Dim ucPanelSkladovePozicie As New uPanelGridSkladovePozicie
            ucPanelSkladovePozicie.DC_Postfix = "PI"
            page.AddPanel(ucPanelSkladovePozicie, MyBase.LayNew)
            ucPanelSkladovePozicie.InitAsChildEdit(MyBase.EditObject, "SkladovePozicie", Nothing, AplikaciaWin, True, Nothing, True)
            ucPanelSkladovePozicie.jePrezeraciMod = True
            ucPanelSkladovePozicie.ZakazEdit = True
        End If
    End Sub

    Private Sub XtraTabControl1_InitVisibility(tabControl As Fw.Win.bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The contacts tab needs all three conditions: the module visibility setting, Modify
        ' access for the current user, and AppJU not licensed. And evaluates every operand.
        TabPageKontacia.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") And AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = Fw.Data.ePristup._1Modify And ADE.Licencie.AppJU = False
        TabPageSarze.Visibility = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        TabPagePozicie.Visibility = AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie")
    End Sub

    Private Sub EditPI_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Puts initial focus on the document-type lookup.
        BLookUpTypDokladu.Select()

        ' If AplikaciaData is Nothing, the comparison yields Nothing, which If treats as false, so
        ' the else branch runs.
        If AplikaciaData?.NastaveniaFw.Uzivatel.PruhNadpis <> 0 Then
            LayoutControlGroupPI.Text = "Základné"
            LayoutControlGroupPI.CaptionImageVisible = False
            BarStaticItemNadpis.Caption = "Príjem interný " & BTextEditCisloDL.EditValue.ToString
        Else
            LayoutControlGroupPI.CaptionImageVisible = True
            LayoutControlGroupPI.Text = "Príjem interný"
        End If

        ' Viewing mode keeps the existing title. NovyCopy with the NovyCopy flag set is titled as
        ' a copy; without the flag it is titled as a new document.
        If EditMod = Fw.Win.EditMod.Oprava Then
            Text = "Oprava dokladu"
        ElseIf EditMod = Fw.Win.EditMod.NovyCopy AndAlso NovyCopy Then
            Text = "Kópia dokladu"
        ElseIf EditMod = Fw.Win.EditMod.NovyCopy Then
            Text = "Nový doklad"
        End If


        Dim skin As DevExpress.Skins.Skin = DevExpress.Skins.TabSkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        If skin IsNot Nothing Then
            BTextEditCisloDL.Properties.AppearanceReadOnly.BackColor = skin.TranslateColor(SystemColors.Control)
            ' The three-section format shows positive numbers plainly and makes zero display as a
            ' space: 125 shows "125", while 0 appears blank.
            BTextEditCisloDL.Properties.DisplayFormat.FormatString = "{0:0;;\ }"
            BTextEditCisloDL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        End If

        ' The responsible-person label reads "Vydal" when the Welbenex setting is on and
        ' "Zodpovedný" otherwise.
        BLayoutControlItemZodpovedny.Text = If(ADE.SpolocneAppDataEcoSun.Welbenex, "Vydal", "Zodpovedný")
    End Sub


    Private Sub EditPI_AfterSave() Handles Me.AfterSave
        ' The rest of the handler runs only when the saved document's movement type has Kod 152; a
        ' missing Typ or TypPohybu stops it through the null-conditional chain.
        If CType(EditDokladPIVI, Data.tDoklad)?.Typ?.TypPohybu IsNot Nothing AndAlso CType(EditDokladPIVI, Data.tDoklad).Typ.TypPohybu.Kod = 152 Then
            ' Potom sa pýtame na šarže.
            If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppDataEcoSun.Drararo = False Then
                'Ak je protidoklad Faktúra, sú vytvorené automaticky a nebudeme sa pýtať na šarže
                If TypeOf EditDokladPIVI Is Data.tDokladPI Then
                    Dim FS As Data.tDokladVI = CType(EditDokladPIVI, Data.tDokladPI).Protidoklad
                    If FS Is Nothing = False Then
                        ' GetValueOrDefault turns items with no SkladKarta or Katalog into false.
                        ' The dialog therefore opens only if at least one counter-document item's
                        ' catalogue entry has MaSarze set.
                        If CType(FS, Data.tDokladFS).Polozky.OfType(Of Data.tPolFS).Where(Function(pol As Data.tPolFS) (CType(pol, Data.tPol).SkladKarta?.Katalog?.MaSarze).GetValueOrDefault()).Any Then
                            ' The batch grid receives the counter-document's Oid and this form as
                            ' owner, and is shown modally before the handler returns.
                            Dim GSD As New GridSarzeDoklad(AplikaciaWin, FindForm, CType(FS, Fw.Data.XPObjectBase).Oid)
                            GSD.ShowDialog()
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
End Namespace
