' Handles lookups of company data on the organization edit form, against Finstat or
' Slovensko.Digital, and builds tab contents on demand. The IČO button opens a lookup dialog. The
' name button either opens a filtered local grid or fills BPopupMenuFinstat with one temporary
' item per found company. MenuItemClick writes the chosen company into EditObjectOrganizacia, and
' the CloseUp handler removes those temporary items again. ADE.Licencie.FinstatVlastny selects the
' service in every lookup path, and Option Compare Text makes the = string comparisons here
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Methods"


    ''' <summary>
    ''' Opens the licence grid restricted to the edited organization, identified by its Oid, so the
    ''' object must already have an Oid.
    ''' </summary>
    Private Sub BarButtonItemLicencie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLicencie.ItemClick
        MostikyWinEcosun.Instance.MostikEsw.OtvorGridLicencieOrganizacie(AplikaciaWin, EditObjectOrganizacia.Oid)
    End Sub

    Private Sub BTextEditICO_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditICO.ButtonClick
        ' A missing or empty IČO stops here with a warning, because both dialogs need an IČO to
        ' search by.
        If BTextEditICO.EditValue Is Nothing OrElse BTextEditICO.EditValue.ToString.IsEmpty Then
            Info.Vystraha(My.Resources.Resources.Zadajte_IČO)
            Return
        End If

        ' Validating first pushes the typed IČO into the bound object, so the dialog's Init sees
        ' the current value and not the previous one.
        BTextEditICO.DoValidate()
        If ADE.Licencie.FinstatVlastny Then
            Dim fForm As New FinstatForm
            fForm.Init(EditObjectOrganizacia, "")
            ' The Finstat dialog may refuse access, and then its own message is shown instead of
            ' the dialog.
            If fForm.FinstatPristupPovoleny Then
                fForm.ShowDialogSun(Me)
            Else
                Info.Vystraha(fForm.FinstatPristupPovolenySprava)
            End If
        Else
            Dim fForm As New SlovenskoDigitalForm
            fForm.Init(EditObjectOrganizacia, "")
            fForm.ShowDialogSun(Me)
        End If
    End Sub

    Private Sub BTextEditNazov_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditNazov.ButtonClick
        DajZoznamOrganizaciiObsahujucichZadanyNazov(sender, e)
    End Sub

    ''' <summary>
    ''' Returns at once when the name editor has no value, so neither a grid nor a service search
    ''' runs on an empty name.
    ''' </summary>
    Private Sub DajZoznamOrganizaciiObsahujucichZadanyNazov(sender As Object, e As ButtonPressedEventArgs)
        If Not DataSpolFun.MaHodnotu(BTextEditNazov) Then Return
        ' The drop-down button searches the organizations already stored in the application; any
        ' other button searches the external service chosen by licence.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
            ZobrazZoznamOrganizacii(BTextEditNazov.EditValue)
        Else
            If ADE.Licencie.FinstatVlastny Then
                ZobrazPopupOrganizaciiFinstat()
            Else
                ZobrazPopupOrganizaciiSlovenskoDigital()
            End If
            ' Resets the wait cursor for exits inside the popup methods that do not reset it, for
            ' example when finstatKlient.Init returns False after the cursor was set.
            Me.UseWaitCursor = False
        End If
    End Sub

    Private Sub ZobrazPopupOrganizaciiFinstat()
        Dim finstatKlient As New Finstat(ADE)
        ' MozemInit is checked before the wait cursor is shown, so a refused access only produces
        ' a warning.
        If Not finstatKlient.MozemInit Then
            Info.Vystraha(finstatKlient.PristupPovolenySprava)
        Else
            Me.UseWaitCursor = True
            If finstatKlient.Init Then
                ' Commits the typed name before it is read through BTextEditNazov.Text as the
                ' search term.
                BTextEditNazov.DoValidate()
                Dim zoznam As FinstatApi.ApiAutocomplete.Company() = Nothing
                Try
                    zoznam = finstatKlient.GetCompanies(BTextEditNazov.Text)
                Catch ex As Exception
                    Info.Vystraha(My.Resources.Resources.Pro_EditOrganizacia_NaServeriFinstatSaVyskytlaChyba,
                                  ex.Message)
                    Me.UseWaitCursor = False
                    Return
                End Try

                ' A null result and an empty result both end silently, with the cursor restored
                ' and no popup.
                If zoznam Is Nothing Then
                    Me.UseWaitCursor = False
                    Return
                End If

                If zoznam.Count = 0 Then
                    Me.UseWaitCursor = False
                    Return
                End If

                ' The popup is placed at the bottom-left corner of the name editor, converted from
                ' control to screen coordinates.
                Dim editViewInfo As TextEditViewInfo = CType(BTextEditNazov.GetViewInfo, TextEditViewInfo)
                Dim bpoint As New Point(editViewInfo.Bounds.Left, editViewInfo.Bounds.Bottom)
                Dim screenPoint As Point = BTextEditNazov.PointToScreen(bpoint)
                For Each firma In zoznam
                    ' Each item is named by the company's IČO and carries no Tag, so MenuItemClick
                    ' takes the Finstat branch and asks for details by that IČO.
                    Dim bar As New BarButtonItem(BarManager, firma.Ico)
                    BPopupMenuFinstat.AddItem(bar)
                    bar.Caption = String.Format(My.Resources.Resources._0_2_IČO_1, firma.Name, firma.Ico, firma.City)
                    bar.Name = firma.Ico
                    ' Items go both into the popup and into BarManager.Items;
                    ' popupMenuTabs_CloseUp removes them from both when the menu closes.
                    AddHandler bar.ItemClick, AddressOf MenuItemClick
                    BarManager.Items.Add(bar)
                Next

                Me.UseWaitCursor = False
                BPopupMenuFinstat.ShowPopup(screenPoint)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Finstat path, there is no access check here, and the wait cursor is set before
    ''' the request.
    ''' </summary>
    Private Sub ZobrazPopupOrganizaciiSlovenskoDigital()
        Dim sdKlient = New SlovenskoDigital(ADE)

        Me.UseWaitCursor = True

        BTextEditNazov.DoValidate()

        Dim zoznam As CorporateBody() = Nothing
        Try
            zoznam = sdKlient.GetCompanies(BTextEditNazov.Text)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            ' A TLS handshake failure is recognised by its message text and gets a dedicated
            ' instruction; any other error shows a generic warning with the exception message.
            ' Both cases are logged first.
            If ex.ToString.Contains("Could not create SSL/TLS secure channel") Then
                Info.Zakaz(SlovenskoDigital.couldNotCreateTlsErrorPostupSprava)
            Else
                Info.Vystraha(My.Resources.Resources.Pro_EditOrganizaciaN_NaServeriSlovenskoDigitalSaVyskytlaChyba, ex.Message)
            End If
            Me.UseWaitCursor = False
            Return
        End Try

        If zoznam Is Nothing Then
            Me.UseWaitCursor = False
            Return
        End If

        If zoznam.Count = 0 Then
            Me.UseWaitCursor = False
            Return
        End If

        ' Counts companies whose name matches the typed name exactly. Surrounding spaces are
        ' ignored and case does not matter.
        Dim exactMatch As CorporateBody = Nothing
        Dim exactMatchCount As Integer = 0
        For Each company As CorporateBody In zoznam
            ' Null entries are skipped, and a null Name is treated as an empty string before
            ' trimming.
            If company Is Nothing Then Continue For

            Dim nazovFoundCorp As String = If(company.Name, String.Empty).Trim()
            If String.Equals(nazovFoundCorp, BTextEditNazov.Text.Trim, StringComparison.OrdinalIgnoreCase) Then
                exactMatch = company
                exactMatchCount += 1
            End If
        Next

        ' Missing e-invoice data are filled in only when exactly one company matches. For the
        ' typed name "Abc s.r.o." and results "ABC s.r.o. " and "Abc s.r.o. v likvidácii", the
        ' count is 1 and the first result is used; two equal names give 2 and nothing is filled.
        If exactMatchCount = 1 Then
            sdKlient.DoplnChybajuceUdajePreEFakturu(EditObjectOrganizacia, exactMatch)
        End If

        Dim editViewInfo As TextEditViewInfo = CType(BTextEditNazov.GetViewInfo, TextEditViewInfo)
        Dim bpoint As New Point(editViewInfo.Bounds.Left, editViewInfo.Bounds.Bottom)
        Dim screenPoint As Point = BTextEditNazov.PointToScreen(bpoint)

        For Each firma As CorporateBody In zoznam
            ' Items are named by the Cin and carry the whole CorporateBody in Tag, so choosing one
            ' writes the data without a second request.
            Dim bar As New BarButtonItem(BarManager, firma.Cin)
            BPopupMenuFinstat.AddItem(bar)
            bar.Caption = String.Format(My.Resources.Resources._0_2_IČO_1, firma.Name, firma.Cin, firma.Municipality)
            bar.Name = firma.Cin
            bar.Tag = firma
            AddHandler bar.ItemClick, AddressOf MenuItemClick
            BarManager.Items.Add(bar)
        Next

        Me.UseWaitCursor = False
        BPopupMenuFinstat.ShowPopup(screenPoint)
    End Sub

    ''' <summary>
    ''' Opens a read-only browse grid of stored organizations whose Nazov contains the given text.
    ''' </summary>
    Private Sub ZobrazZoznamOrganizacii(editValue As Object)
        Dim parForm As New GridFormParametre
        parForm.RezimFormu = eFormRezim.PREHLIADKA
        parForm.PanelRezim = ePanelRezim.NULOVA_UROVEN
        parForm.DajLenPrezeranie = True
        ' The text is passed as a query parameter rather than placed in the criteria string, so
        ' quotes or operators in a name cannot break the parse.
        parForm.Criteria = CriteriaOperator.Parse(String.Format("Contains({0}, ?)", NameOf(tOrganizacia.Nazov)), editValue.ToString)

        Dim form2 = New GridOrganizaciaN(AplikaciaWin, parForm, True)
        ' Applies the column filter set up from the parameters before the modal grid is shown.
        form2.UPanelGridOrganizacia.GridView.ApplyColumnsFilter()
        form2.ShowDialog()
    End Sub

    Private Sub MenuItemClick(sender As Object, e As ItemClickEventArgs)
        ' A CorporateBody Tag marks a Slovensko.Digital item; every other item is treated as a
        ' Finstat item keyed by its Name, which holds the IČO.
        If TypeOf e.Item.Tag Is CorporateBody Then
            Dim sdKlient = New SlovenskoDigital(ADE)
            SlovenskoDigitalForm.ZapisOvereneUdaje(sdKlient, EditObjectOrganizacia, DirectCast(e.Item.Tag, CorporateBody))
        Else
            Dim finstatKlient As New Finstat(ADE)
            If Not finstatKlient.MozemInit Then
                Info.Vystraha(finstatKlient.PristupPovolenySprava)
            Else
                If finstatKlient.Init Then
                    ' Loads full details for the IČO and fills the organization from the first
                    ' element of the returned tuple, but only after MozemInit and Init both
                    ' succeed.
                    finstatKlient.NaplnOrganizaciu(EditObjectOrganizacia, finstatKlient.GetCompanyDetails(e.Item.Name).Item1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the popup closes, so the company items added for one search do not pile up in the
    ''' popup or in the BarManager before the next search.
    ''' </summary>
    Private Sub popupMenuTabs_CloseUp(sender As Object, e As EventArgs) Handles BPopupMenuFinstat.CloseUp
        'Vymazanie dynamicky pridanych buttonov a bar itemov
        For i = BPopupMenuFinstat.ItemLinks.Count - 1 To 0 Step -1
            ' The loop runs from the last link down to index 0, so removals during the loop do not
            ' shift links that are still to be visited.
            Dim link As BarItemLink = BPopupMenuFinstat.ItemLinks(i)
            BPopupMenuFinstat.Manager.Items.Remove(link.Item)
            link.Dispose()
        Next i

        ' Clears any links that remain after the disposal loop.
        BPopupMenuFinstat.ClearLinks()
    End Sub

    ''' <summary>
    ''' Builds a tab's content when the tab control raises PageInit for it. Each branch adds a panel
    ''' and binds it to one collection property of the edited object, named with NameOf or, for
    ''' WfsOsoby, Umiestnenia and NavrhyZmluv, with a literal string.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles bXtraTabOrganizacia.PageInit
        If page Is tabPoznamka Then
            Dim rtfPouzivatel As New RTFpanel()
            page.AddUserControl(rtfPouzivatel, Nothing)
            ' The note tab holds a rich-text panel bound to the Poznamka property instead of a
            ' grid.
            BindXpoRtfPanel(rtfPouzivatel, NameOf(tOrganizacia.Poznamka))

        ElseIf page Is tabAdresy Then
            Dim panelAdresa As New uPanelGridAdresa()
            page.AddPanel(panelAdresa, Me.LayNew)
            panelAdresa.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Adresy), Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabCisla Then
            Dim GridCisla As New uPanelGridCislo()
            page.AddPanel(GridCisla, Me.LayNew)
            GridCisla.InitAsChildEdit(EditObject, NameOf(tOrganizacia.KomunikacnyZoznam), Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabOsoby Then
            Dim GridOsoba As New uPanelGridOsoba()
            page.AddPanel(GridOsoba, Me.LayNew)
            GridOsoba.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Osoby), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPrevadzky Then
            Dim gridPrevadzok As New uPanelGridPrevadzka()
            page.AddPanel(gridPrevadzok, Me.LayNew)
            gridPrevadzok.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Prevadzky), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabUlohy Then
            Dim gridUloha As New uPanelGridUloha()
            page.AddPanel(gridUloha, Me.LayNew)
            gridUloha.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Ulohy), Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabPripady Then
            Dim gridProjekt As New uPanelGridProjekt()
            page.AddPanel(gridProjekt, Me.LayNew)
            gridProjekt.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Pripady), Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabZariadenia Then
            Dim gridZariadenie As New uPanelGridZariadenie()
            page.AddPanel(gridZariadenie, Me.LayNew)
            gridZariadenie.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Zariadenia), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPrilohy Then
            Dim gridFile As New uPanelGridFileEcoSun()
            page.AddPanel(gridFile, Me.LayNew)
            gridFile.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Prilohy), Nothing, AplikaciaWin, False, Nothing, True)

        ElseIf page Is tabPosta Then
            Dim gridFile As New uPanelGridPosta()
            page.AddPanel(gridFile, Me.LayNew)
            gridFile.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Posta), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabBankoveUcty Then
            Dim gridUcet As New uPanelGridBankovyUcet()
            page.AddPanel(gridUcet, Me.LayNew)
            gridUcet.InitAsChildEdit(EditObject, NameOf(tOrganizacia.BankoveUcty), Nothing, AplikaciaWin, True, Nothing, True)


        ElseIf page Is tabVykazPrace Then
            Dim grid As New uPanelGridPraca()
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Prace), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabSaldo Then
            ' Name, DC_Postfix, the cleared column filter and the browse mode are set before
            ' AddPanel and InitAsChildEdit, so the panel is created with these settings.
            Dim grid As New uPanelGridSaldo()
            grid.Name = "UPanelGridSaldoOrg"
            grid.DC_Postfix = "Org"
            grid.GridView.ClearColumnsFilter()
            grid.jePrezeraciMod = True
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Saldo), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabVE Then
            ' The year-based grids get a RokProperty, a Name and a DC_Postfix of their own, and
            ' all of these are set before the panel is added.
            Dim grid As New uPanelGridRokVE()
            grid.RokProperty = "RokVE"
            grid.Name = "UPanelGridVE"
            grid.DC_Postfix = "VEFA"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.VE), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPE Then
            Dim grid As New uPanelGridRokPE()
            grid.RokProperty = "RokPE"
            grid.Name = "UPanelGridPE"
            grid.DC_Postfix = "PEFA"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.PE), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPolozkyDokladov Then
            Dim grid As New uPanelGridRokPol()
            grid.RokProperty = "RokPol"
            grid.Name = "UPanelGridRokPol"
            grid.DC_Postfix = "RokPol"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Pol), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabOD Then
            Dim grid As New uPanelGridRokODPF()
            grid.Name = "UPanelGridOD"
            grid.RokProperty = "RokODPFV"
            grid.DC_Postfix = "ODPFV"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.ODPFV), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabOV Then
            Dim grid As New uPanelGridRokOVFP()
            grid.Name = "UPanelGridOV"
            grid.RokProperty = "RokOVPFD"
            grid.DC_Postfix = "OVPFD"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.OVPFD), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is BXtraTabPagePolOPF Then
            Dim grid As New uPanelGridRokPolOPF()
            grid.RokProperty = "RokPolOPF"
            grid.Name = "UPanelGridRokPolOPF"
            grid.DC_Postfix = "RokPolOPF"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.PolOPF), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabCP Then
            Dim grid As New uPanelGridRokCP()
            grid.Name = "UPanelGridCP"
            grid.RokProperty = "RokCP"
            grid.DC_Postfix = "CP"
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.CP), Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabSchvalovatelia Then
            Dim gridSchvalovatelia As New uPanelGrid()
            page.AddPanel(gridSchvalovatelia, Me.LayNew)
            ' This grid uses EditWfsOsobaOrganizacia as the edit form type for its rows; most of
            ' the other branches pass Nothing.
            gridSchvalovatelia.InitAsChildEdit(EditObject, "WfsOsoby", GetType(EditWfsOsobaOrganizacia), AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabProgramy Then
            Dim grid As New uPanelGridEswModuly()
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Programy), GetType(EditEswModul), AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabObjekty Then
            Dim grid As New uPanelGrid
            page.AddPanel(grid, Me.LayNew)
            grid.InitAsChildEdit(EditObject, "Umiestnenia", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabZmluvy Then
            Dim gridZmluvy As New uPanelGridZmluvy()
            page.AddPanel(gridZmluvy, Me.LayNew)
            gridZmluvy.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Zmluvy), GetType(EditZmluva), AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabNavrhyZmluv Then
            Dim gridNavrhyZmluv As New uPanelGridNavrhyZmluv
            page.AddPanel(gridNavrhyZmluv, Me.LayNew)
            gridNavrhyZmluv.InitAsChildEdit(EditObject, "NavrhyZmluv", GetType(EditNavrhZmluvy), AplikaciaWin, True, Nothing, True)

        End If

        'Obsah panelu sa vztiahne na AppSHOP
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Licencie.AppSHOP Then
            ' Runs after the If chain above, independently of it, so the loyalty-card tab gets
            ' content only when the AppSHOP licence is active.
            If page Is tabVernostneKarty Then
                Dim gridZakaznickaKarta As New uPanelGridShopZakaznickaKarta()
                page.AddPanel(gridZakaznickaKarta, Me.LayNew)
                ' The edit form type for loyalty cards comes from the EcoSun services reached
                ' through the application's timer manager.
                gridZakaznickaKarta.InitAsChildEdit(EditObject, NameOf(tOrganizacia.ZakaznickeKarty), CType(AplikaciaWin, AplikaciaWinEcoSun).ManageTimersEcoSun.EcoSunServices.DajTypEditShopZakaznickaKarta(), AplikaciaWin, True, Nothing, True)
            End If
        End If

        ' These tabs are filled only when the editor was opened from a grid whose form is named
        ' GridOrganizaciaVtz. If any link in the ?. chain is Nothing, the comparison is not True
        ' and the block is skipped.
        If Me.EDP?.PanelGrid?.ParentForm?.Name = "GridOrganizaciaVtz" Then
            If page Is tabPrehliadky Then
                Dim grid As New uPanelGrid
                page.AddPanel(grid, Me.LayNew)
                grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Prehliadky), Nothing, AplikaciaWin, False, Nothing, True)
                ' Inspections are shown here without the New and Copy buttons.
                grid.BarButtonItemNovy.Visibility = BarItemVisibility.Never
                grid.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

            ElseIf page Is tabPoruchy Then
                Dim grid As New uPanelGrid
                page.AddPanel(grid, Me.LayNew)
                grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Poruchy), Nothing, AplikaciaWin, False, Nothing, True)

            ElseIf page Is tabOpravnenia Then
                Dim grid As New uPanelGrid
                page.AddPanel(grid, Me.LayNew)
                grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Opravnenia), Nothing, AplikaciaWin, False, Nothing, True)

            ElseIf page Is tabSkolenia Then
                Dim grid As New uPanelGridSkolenie
                page.AddPanel(grid, Me.LayNew)
                grid.InitAsChildEdit(EditObject, NameOf(tOrganizacia.Skolenia), Nothing, AplikaciaWin, False, Nothing, True)

            End If
        End If

    End Sub

#End Region

End Class
