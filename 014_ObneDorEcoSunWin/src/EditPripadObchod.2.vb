' Creates the panels for a business-case edit form's tabs and decides which of those tabs are
' shown. PageInit runs for one page at a time. It builds the grid or rich-text panel that matches
' the page, adds it to the page with LayNew, and binds it with InitAsChildEdit to a named
' collection of EditObject. InitVisibility combines four inputs: the licensed modules, the global
' settings read from the main MDI form, the Zaldera flag and the current user's rights. It applies
' them in a fixed order, so the Zaldera block and the rights check can only switch tabs off after
' the module rules have set them. NastavOpravneniaOpravaNovy hands the permission setup to the
' base class only for cases of type Obchod.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditPripadObchod
    Inherits EditPripadBase

    ''' <summary>
    ''' Pages are matched by reference, so at most one branch of the long chain runs for a given
    ''' page, and a page that matches no branch gets no panel from it. Every branch adds its panel
    ''' to the page first and binds it to data second, except the notes branch.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit

        If page Is tabPoznamka Then
            ' The notes tab uses a rich-text panel instead of a grid. It is added through
            ' AddUserControl and bound to the single Poznamka property with BindXpoRtfPanel,
            ' rather than to a collection through InitAsChildEdit.
            Dim uPanelEditPoznamka As New RTFpanel
            page.AddUserControl(uPanelEditPoznamka, Nothing)
            BindXpoRtfPanel(uPanelEditPoznamka, "Poznamka")
        ElseIf page Is tabUlohy Then
            Dim uPanelGridUloha As New uPanelGridUloha
            page.AddPanel(uPanelGridUloha, LayNew)
            ' Ulohy, PodPripady and all attachment grids pass False as the fifth InitAsChildEdit
            ' argument. Every other grid in this handler passes True, so copy the value from a
            ' matching branch when adding a new tab.
            uPanelGridUloha.InitAsChildEdit(Me.EditObject, "Ulohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabPodpripady Then
            Dim uPanelGridProjekt As New uPanelGridProjekt
            page.AddPanel(uPanelGridProjekt, LayNew)
            uPanelGridProjekt.InitAsChildEdit(Me.EditObject, "PodPripady", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabZariadenia Then
            Dim uPanelGridZariadenie As New uPanelGridZariadenie
            page.AddPanel(uPanelGridZariadenie, LayNew)
            uPanelGridZariadenie.InitAsChildEdit(Me.EditObject, "SuvisiaceZariadenia", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabUcastnici Then
            ' Participants use the plain uPanelGrid with no Name or DC_Postfix set, bound to the
            ' SuvisiaceOrganizacie collection.
            Dim pan As New uPanelGrid
            page.AddPanel(pan, LayNew)
            pan.InitAsChildEdit(Me.EditObject, "SuvisiaceOrganizacie", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPrilohy Then
            Dim p As New uPanelGridFileEcoSun
            ' In Zaldera mode this panel gets the same Name and DC_Postfix as the five extra
            ' attachment panels below. Note that InitVisibility hides tabPrilohy in that mode.
            If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                p.Name = "PanelGridPrilohy_ZALDERA"
                p.DC_Postfix = "ZALDERA"
            End If
            page.AddPanel(p, LayNew)
            p.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        ElseIf page Is tabVykazPrac Then
            Dim uPanelGridPraca As New uPanelGridPraca
            page.AddPanel(uPanelGridPraca, LayNew)
            uPanelGridPraca.InitAsChildEdit(Me.EditObject, "Prace", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabSpravy Then
            Dim uPanelGridSprava As New uPanelGridSprava
            page.AddPanel(uPanelGridSprava, LayNew)
            uPanelGridSprava.InitAsChildEdit(Me.EditObject, "Spravy", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabBilancia Then
            ' Bilancia uses the framework grid through its qualified name Fw.Win.uPanelGrid, not a
            ' dedicated subclass.
            Dim uPanelGrid As New Fw.Win.uPanelGrid
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "Bilancia", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabVE Then
            ' Each year-document grid gets RokProperty, a control Name and a DC_Postfix before
            ' AddPanel, and these values are distinct across all nine year branches. For VE they
            ' are RokVE, UPanelGridVE and VEFA, with the grid bound to the VE collection.
            Dim uPanelGrid As New Win.uPanelGridRokVE
            uPanelGrid.RokProperty = "RokVE"
            uPanelGrid.Name = "UPanelGridVE"
            uPanelGrid.DC_Postfix = "VEFA"
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "VE", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPE Then
            Dim uPanelGrid As New uPanelGridRokPE
            uPanelGrid.RokProperty = "RokPE"
            uPanelGrid.Name = "UPanelGridPE"
            uPanelGrid.DC_Postfix = "PEFA"
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "PE", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabVI Then
            ' The object initializer sets the same three properties as the longer branches before
            ' AddPanel runs.
            Dim uPanelGrid As New uPanelGridRokVI With {.RokProperty = "RokVI", .Name = "UPanelGridVI", .DC_Postfix = "VI"}
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "VI", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPI Then
            Dim uPanelGrid As New uPanelGridRokPI With {.RokProperty = "RokPI", .Name = "UPanelGridPI", .DC_Postfix = "PI"}
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "PI", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPolozky Then
            Dim uPanelGrid As New uPanelGridRokPol
            uPanelGrid.RokProperty = "RokPol"
            uPanelGrid.Name = "UPanelGridRokPol"
            uPanelGrid.DC_Postfix = "RokPol"
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "Pol", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabOD Then
            ' Here the grid class name ends in ODPF, while RokProperty, DC_Postfix and the bound
            ' collection all use ODPFV.
            Dim uPanelGrid As New uPanelGridRokODPF
            uPanelGrid.Name = "UPanelGridOD"
            uPanelGrid.RokProperty = "RokODPFV"
            uPanelGrid.DC_Postfix = "ODPFV"
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "ODPFV", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabOV Then
            Dim uPanelGrid As New uPanelGridRokOVFP
            uPanelGrid.Name = "UPanelGridOV"
            uPanelGrid.RokProperty = "RokOVPFD"
            uPanelGrid.DC_Postfix = "OVPFD"
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "OVPFD", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabPolOPF Then
            ' The property name and DC_Postfix are both RokPolOPF, but the bound collection is
            ' PolOPF.
            Dim uPanelGrid As New uPanelGridRokPolOPF With {.RokProperty = "RokPolOPF", .Name = "UPanelGridRokPolOPF", .DC_Postfix = "RokPolOPF"}
            page.AddPanel(uPanelGrid, LayNew)
            uPanelGrid.InitAsChildEdit(Me.EditObject, "PolOPF", Nothing, AplikaciaWin, True, Nothing, True)
        ElseIf page Is tabCP Then
            Dim uPanelGridCDCP As New uPanelGridRokCP
            uPanelGridCDCP.Name = "UPanelGridCP"
            uPanelGridCDCP.RokProperty = "RokCP"
            uPanelGridCDCP.DC_Postfix = "CP"
            page.AddPanel(uPanelGridCDCP, LayNew)
            uPanelGridCDCP.InitAsChildEdit(Me.EditObject, "CP", Nothing, AplikaciaWin, True, Nothing, True)
        End If

        ' This check is separate from the chain above. tabPrilohy1 to tabPrilohy5 only get a panel
        ' when Zaldera is on, each bound to its own PrilohyZaldera1 to 5 collection. Otherwise
        ' they stay empty, and InitVisibility hides them anyway.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            ' Trace: opening tabPrilohy3 in Zaldera mode matches nothing in the chain above, so
            ' this block creates a uPanelGridFileEcoSun bound to PrilohyZaldera3.
            If page Is tabPrilohy1 Then
                Dim uPanelGridPrilohy As New uPanelGridFileEcoSun
                uPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPanelGridPrilohy.DC_Postfix = "ZALDERA"
                page.AddPanel(uPanelGridPrilohy, LayNew)
                uPanelGridPrilohy.InitAsChildEdit(Me.EditObject, "PrilohyZaldera1", Nothing, AplikaciaWin, False, Nothing, True)
                ' Nothing follows this If block, so each Return only skips the remaining page
                ' comparisons.
                Return
            ElseIf page Is tabPrilohy2 Then
                Dim uPanelGridPrilohy As New uPanelGridFileEcoSun
                uPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPanelGridPrilohy.DC_Postfix = "ZALDERA"
                page.AddPanel(uPanelGridPrilohy, LayNew)
                uPanelGridPrilohy.InitAsChildEdit(Me.EditObject, "PrilohyZaldera2", Nothing, AplikaciaWin, False, Nothing, True)
                Return
            ElseIf page Is tabPrilohy3 Then
                Dim uPanelGridPrilohy As New uPanelGridFileEcoSun
                uPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPanelGridPrilohy.DC_Postfix = "ZALDERA"
                page.AddPanel(uPanelGridPrilohy, LayNew)
                uPanelGridPrilohy.InitAsChildEdit(Me.EditObject, "PrilohyZaldera3", Nothing, AplikaciaWin, False, Nothing, True)
                Return
            ElseIf page Is tabPrilohy4 Then
                Dim uPanelGridPrilohy As New uPanelGridFileEcoSun
                uPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPanelGridPrilohy.DC_Postfix = "ZALDERA"
                page.AddPanel(uPanelGridPrilohy, LayNew)
                uPanelGridPrilohy.InitAsChildEdit(Me.EditObject, "PrilohyZaldera4", Nothing, AplikaciaWin, False, Nothing, True)
                Return
            ElseIf page Is tabPrilohy5 Then
                Dim uPanelGridPrilohy As New uPanelGridFileEcoSun
                uPanelGridPrilohy.Name = "PanelGridPrilohy_ZALDERA"
                uPanelGridPrilohy.DC_Postfix = "ZALDERA"
                page.AddPanel(uPanelGridPrilohy, LayNew)
                uPanelGridPrilohy.InitAsChildEdit(Me.EditObject, "PrilohyZaldera5", Nothing, AplikaciaWin, False, Nothing, True)
                Return
            End If
        End If

    End Sub

    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        ' DirectCast throws InvalidCastException unless AplikaciaWin.MainForm is a
        ' frmMDIEcoSunMain. The global Fenrevel switches come from that form, while the module
        ' licence flags come from AplikaciaData.
        Dim [global] As tNastaveniaEcoSunGlobal = DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain).AplikaciaDataEcoSun.Nastavenia.Global
        Dim m As AppModuly = Me.AplikaciaData.SpolocneAppData.Moduly

        ' Year-document tabs need the Fenrevel module plus the matching global switches. Example: with
        ' Fenrevel licensed and only FenrevelModulyFaktury on, VE, PE and Polozky show, while VI and PI stay
        ' hidden because they need FenrevelModulySklad.
        tabVE.Visibility = m.Fenrevel And ([global].FenrevelModulyFaktury Or [global].FenrevelModulySklad)
        tabVI.Visibility = m.Fenrevel And [global].FenrevelModulySklad
        tabPE.Visibility = m.Fenrevel And ([global].FenrevelModulyFaktury Or [global].FenrevelModulySklad)
        tabPI.Visibility = m.Fenrevel And [global].FenrevelModulySklad
        tabPolozky.Visibility = m.Fenrevel And ([global].FenrevelModulyFaktury Or [global].FenrevelModulySklad)


        ' OD, OV and PolOPF share one rule: Fenrevel plus either FenrevelModulyObj or FenrevelModulyPF. CP
        ' depends only on FenrevelModulyCPCD.
        tabOD.Visibility = m.Fenrevel And ([global].FenrevelModulyObj Or [global].FenrevelModulyPF)
        ' And and Or here are the non-short-circuit Boolean operators, so every operand is read
        ' even when m.Fenrevel is False.
        TabOV.Visibility = m.Fenrevel And ([global].FenrevelModulyObj Or [global].FenrevelModulyPF)
        tabPolOPF.Visibility = m.Fenrevel And ([global].FenrevelModulyObj Or [global].FenrevelModulyPF)
        tabCP.Visibility = m.Fenrevel And [global].FenrevelModulyCPCD

        ' The Zaldera flag is read again through a fresh cast below instead of through appData;
        ' both read the same property.
        Dim appData As SpolocneAppData = CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData
        ' The five extra attachment tabs exist only in Zaldera mode.
        tabPrilohy1.Visibility = appData.Zaldera
        tabPrilohy2.Visibility = appData.Zaldera
        tabPrilohy3.Visibility = appData.Zaldera
        tabPrilohy4.Visibility = appData.Zaldera
        tabPrilohy5.Visibility = appData.Zaldera

        ' This block must run after the module rules above, or they would overwrite these False
        ' values. In Zaldera mode it hides VE, PE, OD, OV and CP even when licensed. VI, PI,
        ' Polozky and PolOPF keep their module-based visibility.
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
            ' tabPrilohy is hidden here because tabPrilohy1 to tabPrilohy5 take its place in
            ' Zaldera mode. PageInit still builds its panel if the page is initialised.
            tabZariadenia.Visibility = False
            tabPrilohy.Visibility = False
            tabVykazPrac.Visibility = False
            tabBilancia.Visibility = False
            tabVE.Visibility = False
            tabPE.Visibility = False
            tabOD.Visibility = False
            TabOV.Visibility = False
            tabCP.Visibility = False
        End If

        ' The rights check runs last, so a denied right hides Bilancia whatever the module and
        ' Zaldera rules decided. Only ePristup.Zakazany hides it; any other access level leaves
        ' the earlier result.
        If Me.AplikaciaData.AktualnyUzivatel.Pristup("CRM_ZobrazitBilanciu") = ePristup.Zakazany Then
            tabBilancia.Visibility = False
        End If

    End Sub

    ''' <summary>
    ''' For any Typ other than eTypPripadu.Obchod this override does nothing, so the base permission
    ''' setup is skipped entirely. The CType to tPripad throws InvalidCastException if EditObject is
    ''' of another type.
    ''' </summary>
    Public Overrides Sub NastavOpravneniaOpravaNovy()
        If CType(Me.EditObject, tPripad).Typ = eTypPripadu.Obchod Then
            MyBase.NastavOpravneniaOpravaNovy()
        End If
    End Sub

End Class
