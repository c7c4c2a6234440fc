' Connects a service-case edit form to its base edit form. InitProperties assigns each designer
' control to a p-prefixed field, and under the Qualatra flag two date fields show time as well.
' When a tab page raises PageInit, a panel is created for that page and bound as a child editor to
' a named property of EditObject. InitVisibility shows or hides tabs based on module visibility,
' the licensed Fenrevel module, global settings and one user access right. Edit and new permission
' setup runs only for cases of type Zákazka, and the notified-date glyph button enters the current
' time.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class EditPripadServis
    Inherits EditPripadBase


    ''' <summary>
    ''' Assigns each designer control to the matching p-prefixed field so that code reading those
    ''' fields works with this form's controls. Most names match directly, but a few do not:
    ''' pBLookUpHS gets BLookUpEditXpcHS, pBEditDatum1 gets EditDatumOznamene, pBCheckUzavrety gets
    ''' BCheckEditUzavrete and pUPanelOsoba gets UPanelOsoba1.
    ''' </summary>
    Private Sub InitProperties()

        ' The enum is converted to Integer and then to String, so TypLayout holds the member's
        ' numeric value written as digits rather than the text "Servis".
        TypLayout = CStr(CInt(EcoSun.Data.eTypPripadu.Servis))
        pBGridLookUpEditOrganizacia = BGridLookUpEditOrganizacia
        pBSearchLookUpEditPartner = BSearchLookUpEditPartner
        pBTextEditCislo = BTextEditCislo
        pBTextEditPopis = BTextEditPopis
        pBTextEditMiesto = BTextEditMiesto
        pBGridLookUpEditNadProjekt = BGridLookUpEditNadProjekt
        pBLookUpKategoria = BLookUpKategoria
        pBLookUpKategoria2 = BLookUpKategoria2
        pBLookUpHS = BLookUpEditXpcHS
        pBDateEditTerminDokoncenia = BDateEditTerminDokoncenia
        ' Under Qualatra the completion deadline also carries hours and minutes.
        ' UseMaskAsDisplayFormat makes the field show the same pattern outside editing.
        If AplikaciaData.SpolocneAppData.Qualatra Then
            BDateEditTerminDokoncenia.Properties.EditMask = "dd.MM.yyyy HH:mm"
            BDateEditTerminDokoncenia.Properties.UseMaskAsDisplayFormat = True
        End If
        pBLookUpZodpovedny = BLookUpZodpovedny
        pBLookUpStav = BLookUpStav
        pBLookUpStav2 = BLookUpStav2
        pImageComboBoxEditPriorita = ImageComboBoxEditPriorita
        pImageComboBoxEditPrioritaZALDERA = BImageComboBoxEditPrioritaZALDERA
        pBCalcEditPercenta = BCalcEditPercenta
        pBCheckDokonceny = BCheckDokonceny
        pBCheckUzavrety = BCheckEditUzavrete
        pBLayoutUzavrete = BLayoutControlItemUzavrete
        pBLookUpPodkategoria = BLookUpPodkategoria
        pBCheckedComboBoxEditXpcPodKategorie = BCheckedComboBoxEditXpcPodKategorie
        pBGridLookUpEditPrevadzka = BGridLookUpEditPrevadzka
        pBGridLookUpEditZariadenie = BGridLookUpEditZariadenie
        pBDateEditDatumVytvorenia = BDateEditDatumVytvorenia
        ' This is the same Qualatra rule applied to the creation date, checked separately, so both
        ' date fields switch to the date-and-time mask under the same flag.
        If AplikaciaData.SpolocneAppData.Qualatra Then
            BDateEditDatumVytvorenia.Properties.EditMask = "dd.MM.yyyy HH:mm"
            BDateEditDatumVytvorenia.Properties.UseMaskAsDisplayFormat = True
        End If
        pBDateEditOtvorene = BDateEditOtvorene
        pBDateEditUzavrete = BDateEditUzavrete
        pBLookUpVytvoril = BLookUpVytvoril
        pBCalcEditVynosyPlan = BCalcEditVynosyPlan
        pBTextEditPopis2 = BTextEditPopis2
        pBCalcEditVynosy = BCalcEditVynosy
        pBCheckedComboBoxDalsiZodp = BCheckedComboBoxDalsiZodp
        pBCheckedComboBoxSleduju = BCheckedComboBoxSleduju
        pBCheckSledovatAkoZakazku = BCheckEditSledovakAkoZakazku
        pBCalcEditDobaSplatnosti = BCalcEditDobaSplatnosti
        pBLayoutSatvPriPreberani = LayoutSatvPriPreberani
        pBEditStavPriPreberani = EditStavPriPreberani
        pBLayoutPopisZavady = LayoutPopisZavady
        pBEditPopisZavady = EditPopisZavady
        pBLayoutPopisPrac = LayoutPopisPrac
        pBEditPopisPrac = EditPopisPrac
        pBLayoutPrislusenstvo = LayoutPrislusenstvo
        pBEditPrislusenstvo = EditPrislusenstvo
        pBEditPrijatePotvrdenie = EditPrijatePotvrdenie
        pBEditDatumPredaja = EditDatumPredaja
        pBEditDatum1 = EditDatumOznamene
        pBCalcEditStavTacho = BCalcEditStavTacho
        pBCalcEditPrijataZaloha = BCalcEditPrijataZaloha
        pUPanelOsoba = UPanelOsoba1
        pBSpinEditPocetDni = BSpinEditPocetDni
        pBGridLookUpEditZiskalOsoba = BGridLookUpEditZiskalOsoba
        ' Under SOLLEREN only the caption of the accessories item changes. The control behind it is
        ' still the one passed as pBEditPrislusenstvo.
        If AplikaciaData.SpolocneAppData.SOLLEREN Then LayoutPrislusenstvo.Text = My.Resources.Pro_EditPripadServis_CisloZakazky

    End Sub

    ''' <summary>
    ''' Each branch creates the panel type for one tab, adds it with LayNew and binds it through
    ''' InitAsChildEdit to EditObject and a property name such as "Ulohy", "Prace" or "VE". A page
    ''' that matches no branch gets no content here. The fifth argument is False for Ulohy,
    ''' PodPripady and Prilohy and True for the other grid panels.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabPoznamka Then

            ' The notes tab is the only one without a grid. It gets an RTF panel added through
            ' AddUserControl and bound to the Poznamka property through BindXpoRtfPanel.
            Dim rtf As New RTFpanel
            page.AddUserControl(rtf, Nothing)
            BindXpoRtfPanel(rtf, "Poznamka")

        ElseIf page Is tabUlohy Then

            Dim Panel As New uPanelGridUloha

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabPodpripady Then

            ' Sub-cases use the project grid panel, bound to the PodPripady collection of the
            ' edited case.
            Dim Panel As New uPanelGridProjekt

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "PodPripady", Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabZariadenia Then

            Dim Panel As New uPanelGridZariadenie

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "SuvisiaceZariadenia", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPrilohy Then

            Dim Panel As New uPanelGridFileSelneRix
            ' Under Zaldera the attachments panel gets its own Name and DC_Postfix. Both are set
            ' before AddPanel and InitAsChildEdit, so they are in place when the panel is added
            ' and bound.
            If CType(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Zaldera Then
                Panel.Name = "PanelGridPrilohy_ZALDERA"
                Panel.DC_Postfix = "ZALDERA"
            End If

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabVykazPrac Then

            Dim Panel As New uPanelGridPraca

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Prace", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabSpravy Then

            Dim Panel As New uPanelGridSprava

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Spravy", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabBilancia Then

            ' Bilancia uses the plain uPanelGrid type. Its visibility can also be turned off by
            ' the access check in InitVisibility.
            Dim Panel As New uPanelGrid

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Bilancia", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabVE Then

            ' The object initializer sets RokProperty, Name and DC_Postfix before AddPanel and
            ' InitAsChildEdit run. Each year panel pairs its own year property with its own
            ' postfix, for example RokVE with VEFA.
            Dim Panel As New uPanelGridRokVE With {.RokProperty = "RokVE", .Name = "UPanelGridVE", .DC_Postfix = "VEFA"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "VE", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPE Then

            Dim Panel As New uPanelGridRokPE With {.RokProperty = "RokPE", .Name = "UPanelGridPE", .DC_Postfix = "PEFA"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "PE", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabOD Then

            ' For this panel the year property is RokODPFV while the bound property and the
            ' postfix are both ODPFV. The OV panel follows the same pattern with RokOVPFD and
            ' OVPFD.
            Dim Panel As New uPanelGridRokODPF With {.Name = "UPanelGridOD", .RokProperty = "RokODPFV", .DC_Postfix = "ODPFV"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "ODPFV", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabOV Then

            Dim Panel As New uPanelGridRokOVFP With {.Name = "UPanelGridOV", .RokProperty = "RokOVPFD", .DC_Postfix = "OVPFD"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "OVPFD", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabCP Then

            Dim Panel As New uPanelGridRokCP With {.Name = "UPanelGridCP", .RokProperty = "RokCP", .DC_Postfix = "CP"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "CP", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabVI Then

            Dim Panel As New uPanelGridRokVI With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "VI", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPI Then

            Dim Panel As New uPanelGridRokPI With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "PI", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPolozky Then

            ' The same three properties as the other year panels are set here as separate
            ' statements. They are still assigned before AddPanel, so the order matches the
            ' initializer form.
            Dim Panel As New uPanelGridRokPol

            Panel.RokProperty = "RokPol"
            Panel.Name = "UPanelGridRokPol"
            Panel.DC_Postfix = "RokPol"

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "Pol", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPolOPF Then

            Dim Panel As New uPanelGridRokPolOPF With {.RokProperty = "RokPolOPF", .Name = "UPanelGridRokPolOPF", .DC_Postfix = "RokPolOPF"}

            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, "PolOPF", Nothing, AplikaciaWin, True, Nothing, True)

        End If

    End Sub

    ''' <summary>
    ''' Runs when the tab control sets up visibility. The CType to AplikaciaDataSelnerix throws if
    ''' AplikaciaData is of any other type.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility

        Dim sa As SpolocneAppData = CType(AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData

        ' The work-report and task tabs follow DajViditelnost for their CRM module keys,
        ' independent of the Fenrevel settings below.
        tabVykazPrac.Visibility = AplikaciaData.DajViditelnost("CrmModulyVykazyPrac")
        tabUlohy.Visibility = AplikaciaData.DajViditelnost("CrmModulyUlohy")

        ' This requires the main window to be a frmMDISelneRixMain. With any other main form the
        ' CType throws an InvalidCastException.
        Dim nast As tNastaveniaSelneRixGlobal = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDISelneRixMain).AplikaciaDataSelneRix.Nastavenia.Global
        Dim moduly As AppModuly = AplikaciaData.SpolocneAppData.Moduly
        ' These are Boolean And/Or, so every operand is evaluated; none short-circuits. For
        ' example, with Fenrevel licensed and only FenrevelModulySklad on, VE, VI, PE, PI and Polozky show,
        ' while OD, OV and PolOPF stay hidden.
        tabVE.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        tabVI.Visibility = moduly.Fenrevel And nast.FenrevelModulySklad
        tabPE.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        tabPI.Visibility = moduly.Fenrevel And nast.FenrevelModulySklad
        tabPolozky.Visibility = moduly.Fenrevel And (nast.FenrevelModulyFaktury Or nast.FenrevelModulySklad)
        tabOD.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)
        tabOV.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)
        tabPolOPF.Visibility = moduly.Fenrevel And (nast.FenrevelModulyObj Or nast.FenrevelModulyPF)
        ' CP depends only on the CPCD setting, so it can be visible while every other Fenrevel tab
        ' is hidden, as long as Fenrevel is licensed.
        tabCP.Visibility = moduly.Fenrevel And nast.FenrevelModulyCPCD


        ' The access check can only hide Bilancia. Any level other than Zrusit leaves the tab's
        ' visibility as it was, and nothing in this method sets it back to True.
        If AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.Zrusit Then
            tabBilancia.Visibility = False
        End If

    End Sub

    ''' <summary>
    ''' Base permission setup runs only when the edited case is of type Zákazka. For any other type,
    ''' including Servis, this override does nothing. The CType throws if EditObject is not a
    ''' tPripad.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()

        If CType(EditObject, tPripad).Typ = eTypPripadu.Zákazka Then MyBase.NastavOpravneniaOpravaNovy()

    End Sub

    ''' <summary>
    ''' Only the Glyph button writes a value, and it sets the field to Now, the local date and time.
    ''' Other button kinds leave the field unchanged.
    ''' </summary>
    Private Sub EditDatumOznamene_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles EditDatumOznamene.ButtonClick

        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then EditDatumOznamene.EditValue = Now

    End Sub


End Class
End Namespace
