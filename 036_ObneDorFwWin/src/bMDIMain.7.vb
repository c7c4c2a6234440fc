' Handles the MDI main form's menu clicks and its tabbed-view, tree and nav-bar events, and
' defines the nested Okno entry type with shared lookups over the Okna collection. Most bar-item
' handlers forward at once to application data, to helper calls or to overridable hooks, which are
' empty here. The document handlers use the robiVymenuOkna flag to swap a new document into the
' active tab's slot, and they translate and extend the tab context menu. The substitution submenu
' is refilled each time the system menu pops up. Its item tags carry tUzivatel objects, which
' ZastupovanieMenu_Click reads back.
Option Strict On
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraTabbedMdi
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo

Partial Public Class bMDIMain
    Inherits bXtraForm

#Region " rozdvojovanie podporných komponentov"


    Private Sub BarButtonItem2_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDelDxDll.ItemClick
        Dim lOdstranene As Boolean = False
        ' The ByRef flag receives a result from delOldDxDll, but the returned text is what the
        ' user sees, and it is shown in an information box whatever the outcome.
        Dim lChybaHlaska As String = AplikaciaData.SpolocneAppData.delOldDxDll(True, lOdstranene)
        MessageBox.Show(lChybaHlaska, My.Resources.Odstranenie_starých_Devexpres_, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BarSYSTEMSystemDeleteConstraints_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemDeleteConstraints.ItemClick
        ' Any answer other than confirmation leaves the handler before the wait cursor or the
        ' conversion call.
        If Not Info.Yn(My.Resources.Vymazať_referenčné_indexy, My.Resources.Po_výmaze_indexov_sa_spustí_ko, My.Resources.Operácia_môže_pri_väčšej_datab) Then Exit Sub
        ' The wait cursor covers only the synchronous SpustiKonverziuNejako call and is cleared
        ' when it returns.
        Me.UseWaitCursor = True
        SpustiKonverziuNejako(EcoSpustit.Nespustit, True, eNaplnenieCiselnikov.Nenaplnit)
        Me.UseWaitCursor = False
    End Sub

    Private Sub BarButtonItemServisnyMod_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
        BarButtonItemServisnyMod.ItemClick
        ZapniServisnyMod()
        ' The caption is chosen after ZapniServisnyMod runs, so it reflects the mode state that
        ' call left, not the state before the click.
        If Systemove.ServisnyMod Then
            Me.BarButtonItemServisnyMod.Caption = My.Resources.Vypnúť_servisný_mód
        Else
            Me.BarButtonItemServisnyMod.Caption = My.Resources.Zapnúť_servisný_mód
        End If
    End Sub

#End Region


#Region " Menu pre zastupovanie"

#End Region

    ''' <summary>
    ''' While robiVymenuOkna is set, the new document takes the place of the active one. With tabs
    ''' A, B, C and B active at index 1, the added document is moved to index 1 and B is removed and
    ''' closed, so the new tab ends up where B was. The flag is cleared after one added document,
    ''' even when no document was active.
    ''' </summary>
    Private Sub TabbedViewMain_DocumentAdded(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles TabbedViewMain.DocumentAdded
        If robiVymenuOkna Then
            If Me.TabbedViewMain.ActiveDocument Is Nothing = False Then
                Dim FP As Integer = -1
                Dim aDoc As BaseDocument
                aDoc = Me.TabbedViewMain.ActiveDocument
                FP = Me.TabbedViewMain.Documents.IndexOf(aDoc)
                Dim Bd As DevExpress.XtraBars.Docking2010.Views.BaseDocument = e.Document
                ' BeginUpdate and EndUpdate group the move and the removal into one view update.
                Me.TabbedViewMain.Controller.View.BeginUpdate()
                ' The move is skipped when the active document's index equals the last index of
                ' Documents.
                If Not FP = Me.TabbedViewMain.Documents.Count - 1 Then
                    Me.TabbedViewMain.Controller.Move(TryCast(e.Document, DevExpress.XtraBars.Docking2010.Views.Tabbed.Document), FP)
                End If
                Me.TabbedViewMain.Controller.RemoveDocument(aDoc)
                ' Removing the document from the view does not end the form, so it is closed
                ' explicitly afterwards.
                aDoc.Form.Close()
                Me.TabbedViewMain.Controller.View.EndUpdate()
            End If
            robiVymenuOkna = False
        End If
    End Sub

    ''' <summary>
    ''' Each helper is released and then set to Nothing, so a repeated Disposed event skips helpers
    ''' that were already released.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If lTreeMdiHelper IsNot Nothing Then
            lTreeMdiHelper.disposuj()
            lTreeMdiHelper = Nothing
        End If
        If lMdiHelper IsNot Nothing Then
            lMdiHelper.disposuj()
            lMdiHelper = Nothing
        End If
        If lMenuNavBarMdiListHelper IsNot Nothing Then
            lMenuNavBarMdiListHelper.disposuj()
            lMenuNavBarMdiListHelper = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Records, per menu, the expanded state each nav-bar group will have after the click, in
    ''' NavBarExpanded. Keys are the group caption followed by the lowercased MenuText; for example,
    ''' group "Orders" under MenuText "Main" gives "Ordersmain". Group state is stored as Not
    ''' Expanded, the value after the toggle that the click causes.
    ''' </summary>
    Public Sub NavBarExpandedSet2(ByVal hInfo_in As NavBarHitInfo)
        ' In navigation type 1, only clicks on a group button are recorded, and other hit areas
        ' are ignored.
        If hInfo_in.InGroupButton = False And Me.NavigaciaTyp = 1 Then
            Exit Sub
        End If

        If Me.NavigaciaTyp = 2 Then
            ' The loop writes to a copy, never to the dictionary it is enumerating. Every key that
            ' contains the lowercased MenuText, except NavPaneState keys, is reset to False, so in
            ' type 2 only the clicked group stays marked as expanded.
            Dim dict As New Dictionary(Of String, Boolean)
            For Each dic As KeyValuePair(Of String, Boolean) In NavBarExpanded
                dict.Add(dic.Key, dic.Value)
                If dic.Key.StartsWith("NavPaneState") = False AndAlso dic.Key.Contains(Me.MenuText.ToLower) Then
                    dict.Item(dic.Key) = False
                End If
            Next
            NavBarExpanded = dict
            dict = Nothing

            ' The pane state is kept under "NavPaneState" plus the menu text, and is True only
            ' when the pane is currently expanded.
            If NavBarExpanded.ContainsKey("NavPaneState" & Me.MenuText.ToLower) Then
                NavBarExpanded.Item("NavPaneState" & Me.MenuText.ToLower) = Me.BNavBarControl1.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            Else
                NavBarExpanded.Add("NavPaneState" & Me.MenuText.ToLower, Me.BNavBarControl1.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded)
            End If
        End If

        If NavBarExpanded.ContainsKey(hInfo_in.Group.Caption & Me.MenuText.ToLower) Then
            NavBarExpanded.Item(hInfo_in.Group.Caption & Me.MenuText.ToLower) = Not hInfo_in.Group.Expanded
        Else
            NavBarExpanded.Add(hInfo_in.Group.Caption & Me.MenuText.ToLower, Not hInfo_in.Group.Expanded)
        End If

    End Sub

    Private Sub barManager1_HighlightedLinkChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.HighlightedLinkChangedEventArgs) Handles BarManagerMdi.HighlightedLinkChanged

        ' It reacts only when highlighting starts with no previous link, not when the highlight
        ' moves between links.
        If e.PrevLink Is Nothing = False Then Exit Sub

        If e.Link.Bar IsNot Nothing AndAlso e.Link.Bar.IsMainMenu AndAlso TypeOf e.Link Is BarSubItemLink Then
            Dim lLink As BarSubItemLink = TryCast(e.Link, BarSubItemLink)
            ' The _BolF10 flag is cleared after one use, so only the first main-menu submenu
            ' highlighted after it is set opens by itself.
            If bBarManager._BolF10 Then
                lLink.OpenMenu()
                bBarManager._BolF10 = False
            End If
            ' PoslednyLink keeps the last main-menu submenu link highlighted this way.
            PoslednyLink = lLink
        End If

    End Sub

    Private Sub TabbedViewMain_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.PopupMenuShowingEventArgs) Handles TabbedViewMain.PopupMenuShowing
        ' Built-in items are matched by their exact English captions and given resource captions.
        ' Items with any other caption keep their text.
        For Each MenuItem As DXMenuItem In CType(e.Menu, DXSubMenuItem).Items
            Select Case MenuItem.Caption
                Case "Close"
                    MenuItem.Caption = My.Resources.MdiZatvoritZalozku

                Case "Close All But This"

                    MenuItem.Caption = My.Resources.MdiZatvoritOstatneZalozky

                Case "Float"
                    MenuItem.Caption = My.Resources.MdiOdpojitZalozku

                Case "New Horizontal Tab Group"
                    MenuItem.Caption = My.Resources.MdiNovaHorizontalnaSkupina

                Case "New Vertical Tab Group"
                    MenuItem.Caption = My.Resources.MdiNovaVertikalnaSkupina

                Case "Move to Previous Tab Group"
                    MenuItem.Caption = My.Resources.MdiPredoslaSkupinaZaloziek

                Case "Move to Next Tab Group"
                    MenuItem.Caption = My.Resources.MdiNasledujucaSkupinaZaloziek

            End Select
        Next


        ' New items are created, and their handlers attached, each time the menu shows. The Tag
        ' value selects the action in PopupMenuShowing_Click.
        Dim m As New DXMenuItem(My.Resources.Zatvoriť_všetky_okná)
        AddHandler m.Click, AddressOf PopupMenuShowing_Click
        m.Tag = 1
        m.BeginGroup = True
        CType(e.Menu, DXSubMenuItem).Items.Add(m)

        ' The item that docks floating documents is offered only while at least one floating
        ' document exists.
        If Me.TabbedViewMain.FloatDocuments.Count > 0 Then
            m = New DXMenuItem(My.Resources.Pripojiť_všetky_plávajúce_okná)
            AddHandler m.Click, AddressOf PopupMenuShowing_Click
            m.Tag = 2
            CType(e.Menu, DXSubMenuItem).Items.Add(m)
        End If
    End Sub

    Public Sub PopupMenuShowing_Click(sender As Object, e As System.EventArgs)
        Dim itm As DXMenuItem = DirectCast(sender, DXMenuItem)
        ' Items without a Tag are ignored, and a Tag outside 1 and 2 does nothing.
        If itm.Tag Is Nothing = False Then
            Select Case CInt(itm.Tag)
                Case 1
                    Me.TabbedViewMain.Controller.CloseAll()
                Case 2
                    Me.TabbedViewMain.Controller.DockAll()
            End Select
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick_2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDxExcel.ItemClick
        ' Each click opens a new, modeless Excel form.
        Dim frmExcel As New FormExcel(Me.AplikaciaWin)
        frmExcel.Show()
    End Sub

#Region " Mdi list - do function!"

    Private Sub TreeMdiList_CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs) Handles TreeMdiList.CustomDrawNodeCell

    End Sub

    ''' <summary>
    ''' Every node's Tag must be a TreeStruct. Parent nodes and the favorite node gain 4 pixels,
    ''' other captioned nodes gain 1, and nodes with an empty caption are fixed at 5. For example, a
    ''' proposed height of 18 becomes 22, 19 or 5.
    ''' </summary>
    Private Sub TreeMdiList_CalcNodeHeight(sender As Object, e As CalcNodeHeightEventArgs) Handles TreeMdiList.CalcNodeHeight
        If e.Node.HasChildren Or CType(e.Node.Tag, TreeStruct).Caption = MenuNavBarMdiListHelper.FAVORITE_NODE_CAPTION Then
            e.NodeHeight = e.NodeHeight + 4
        ElseIf String.IsNullOrEmpty(CType(e.Node.Tag, TreeStruct).Caption) = False Then
            e.NodeHeight = e.NodeHeight + 1
        Else
            e.NodeHeight = 5
        End If
    End Sub

    Private Sub TreeMdiList_CustomDrawNodeButton(sender As Object, e As CustomDrawNodeButtonEventArgs) Handles TreeMdiList.CustomDrawNodeButton
        ' For a node with exactly one child, marking the event handled suppresses the default
        ' expand-button drawing.
        If e.Node.Nodes.Count = 1 Then
            e.Handled = True
        End If

    End Sub

#End Region

    Private Sub BarSYSTEMSystem_Popup(sender As System.Object, e As System.EventArgs) Handles BarSYSTEMSystem.Popup
        ' With substitution active, the submenu offers the way back; otherwise it lists the users
        ' who can be substituted.
        If AplikaciaData.SpolocneAppBase.Zastupovanie = True Then
            ZastupovanieNaplnMenuSpat()
        Else
            ZastupovanieNaplnMenuUzivatelmi()
        End If
    End Sub

    Private Sub ZastupovanieNaplnMenuUzivatelmi()
        'naplnenie menu uzivatelmi, ktorych možeme zastupovať
        Dim lZoznamUzivatelov = New UnitOfWorkSun(AplikaciaData)
        ' Selects users whose Zastupujuci has the current user's Oid, ordered by LoginMeno.
        Dim lUzivatelia = From uziv In New XPQuery(Of tUzivatel)(lZoznamUzivatelov) Where uziv.Zastupujuci.Oid = Me.AplikaciaData.AktualnyUzivatel.Oid Select uziv Order By uziv.LoginMeno
        ' Handlers are detached from the old items before the links are cleared.
        For Each lEv As BarItemLink In Me.BarSubItemZastupovanie.ItemLinks
            RemoveHandler lEv.Item.ItemClick, AddressOf ZastupovanieMenu_Click
        Next
        Me.BarSubItemZastupovanie.ItemLinks.Clear()

        ' The submenu is hidden when no user qualifies and shown again once at least one does.
        If lUzivatelia.Count = 0 Then
            Me.BarSubItemZastupovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Exit Sub
        Else
            Me.BarSubItemZastupovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            Dim lBarButton As BarButtonItem
            For Each Uziv As tUzivatel In lUzivatelia
                lBarButton = New DevExpress.XtraBars.BarButtonItem
                lBarButton.Caption = CType(Uziv, tUzivatelBase).LoginMeno
                lBarButton.Tag = Uziv
                Me.BarSubItemZastupovanie.AddItem(lBarButton)
                AddHandler lBarButton.ItemClick, AddressOf ZastupovanieMenu_Click
            Next
        End If
    End Sub

    Private Sub ZastupovanieNaplnMenuSpat()
        'chce sa zastupovanieMenu spät zastupovániu spät
        If Me.BarSubItemZastupovanie.ItemLinks.Count > 0 Then
            Exit Sub
        End If

        '' treba zobraziť užívateľa, ktorého zastupujeme
        Dim lBarButton As BarButtonItem
        lBarButton = New DevExpress.XtraBars.BarButtonItem
        ' The caption and the Tag both come from the current user's Zastupujuci, and the click
        ' handler passes the Tag on.
        lBarButton.Caption = String.Format(My.Resources.MdiZastupovanieSpatNa, Me.AplikaciaData.AktualnyUzivatel.Zastupujuci.LoginMeno)
        lBarButton.Tag = Me.AplikaciaData.AktualnyUzivatel.Zastupujuci
        Me.BarSubItemZastupovanie.AddItem(lBarButton)
        AddHandler lBarButton.ItemClick, AddressOf ZastupovanieMenu_Click
    End Sub

    Private Sub ZastupovanieMenu_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim lNovyUzivatel As tUzivatel = Nothing
        ' Only a tUzivatel Tag leads to Zastupovanie, and any other Tag leaves the handler without
        ' effect.
        If TypeOf e.Item.Tag Is tUzivatel Then
            lNovyUzivatel = CType(e.Item.Tag, tUzivatel)
        End If
        If lNovyUzivatel Is Nothing Then Exit Sub

        Me.AplikaciaWin.Zastupovanie(lNovyUzivatel)
    End Sub

    Private Sub BarButtonItem2_ItemClick_3(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSqlQueryBuilder.ItemClick
        Dim lDP As tDatoveProstredie = Me.AplikaciaWin.AplikaciaData.AktualneDatoveProstredie
        Dim param As DevExpress.DataAccess.ConnectionParameters.MySqlConnectionParameters
        ' Connection parameters for MySQL are built from the current data environment's server,
        ' database, user and password, and the query builder dialog opens on a new SqlDataSource.
        param = New DevExpress.DataAccess.ConnectionParameters.MySqlConnectionParameters(lDP.Server, lDP.Databaza, lDP.DbUzivatel, lDP.DbHeslo)
        Dim dsds As New DevExpress.DataAccess.Sql.SqlDataSource(param)
        Dim sdsui = DevExpress.DataAccess.UI.Sql.SqlDataSourceUIHelper.AddQuery(dsds)
    End Sub

#Region " Skiny"

    Private Sub BarButtonItemSkinRDP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkinRDP.ItemClick
        ' Skins are switched on for the current user, and the resulting skin is then saved through
        ' UlozAktualnySkin.
        Skin.ZapnutieSkinov(Me.AplikaciaWin, Me.AplikaciaWin.AplikaciaData.AktualnyUzivatel, True)
        Skin.UlozAktualnySkin(Me.AplikaciaWin)
    End Sub

#End Region

    ''' <summary>
    ''' Empty overridable hook; the base form does nothing with the number.
    ''' </summary>
    Public Overridable Sub XapiVytocCislo(ByVal Cislo As String)

    End Sub


#Region " Prostredie - Reset"

    Private Sub OnResetProstrediaItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemResetProstredia.ItemClick
        ' The reset is refused while any MDI child is open.
        If Me.MdiChildren.Length > 0 Then
            Info.Zakaz(My.Resources.MdiResetProstrediaZatvorteOkna)
            Exit Sub
        End If

        If Info.Yn(My.Resources.MdiResetProstrediaPotvrdenie) = True Then
            ' After confirmation, every file directly in the user's settings folder is deleted.
            ' Subfolders are deleted recursively unless their path ends with "_DatoveUdaje" or
            ' "frmMDIEcoSunMain"; for example, "X_DatoveUdaje" is kept and "Layouts" is removed.
            Dim lPath As String = AplikaciaData.Cesty.SettingsUzivatel(AplikaciaData.AktualnyUzivatel.LoginMeno)
            For Each file As String In IO.Directory.GetFiles(lPath)
                IO.File.Delete(file)
            Next
            For Each folder As String In IO.Directory.GetDirectories(lPath)
                If folder.EndsWith("_DatoveUdaje") = False Then
                    If folder.EndsWith("frmMDIEcoSunMain") = False Then
                        IO.Directory.Delete(folder, True)
                    End If
                End If
            Next
        End If
    End Sub

#End Region


    Private Sub OnHistoriaEmailov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHistoriaEmailov.ItemClick
        OtvorHistoriaEmailov()
    End Sub

    ''' <summary>
    ''' Empty overridable hook invoked by the menu handler above.
    ''' </summary>
    Public Overridable Sub OtvorHistoriaEmailov()

    End Sub

    Private Sub OnHistoriaVseobecnychNotifikacii_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHistoriaVseobecnychNotifikacii.ItemClick
        OtvorHistoriaVseobecnychNotifikacii()
    End Sub

    ''' <summary>
    ''' Empty overridable hook invoked by the menu handler above.
    ''' </summary>
    Public Overridable Sub OtvorHistoriaVseobecnychNotifikacii()

    End Sub

    Private Sub BarButtonItemResetFontu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemResetFontu.ItemClick
        ResetFontu()

    End Sub

    Private Sub BarButtonItem2_ItemClick_4(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        OtvorWizardNastavenia()

    End Sub

    ''' <summary>
    ''' Empty in the base form; the menu item does nothing unless a derived form overrides it.
    ''' </summary>
    Public Overridable Sub OtvorWizardNastavenia()
        ' implementovať v parte k deskopu
    End Sub

    Partial Public Class Okno
        ''' <summary>
        ''' Fields of an Okno entry; the shared lookups below search the Okna collection by bar-name
        ''' key, type name, caption or FormId2.
        ''' </summary>
        Public FormId As String
        Public FormId2 As String
        Public BarName As String
        Public FormType As Type
        Public FormParam As ObneDor.Fw.Win.FormParam
        Public FormCaption As String
        Public FormImage As System.Drawing.Image
        Public FormImageBW As System.Drawing.Image
        Private _NavBar As String
        ''' <summary>
        ''' Setting NavBar recomputes TypApp through dajTypApp, so a value written to the public
        ''' TypApp field directly is replaced on the next NavBar assignment.
        ''' </summary>
        Public Property NavBar As String
            Get
                Return _NavBar
            End Get
            Set(value As String)
                _NavBar = value
                TypApp = dajTypApp(_NavBar)
            End Set
        End Property
        Public ParentGroup As String
        Public ParentGroupLink As String
        Public TypApp As eAplikaciaTyp
        ''' <summary>
        ''' Defaults to Neurcene until set.
        ''' </summary>
        Public ModulLock As eAplikaciaTyp = eAplikaciaTyp.Neurcene

        Sub New()
        End Sub

        Sub New(ByVal lFormType As Type, lFormCaption As String, lFormImage As System.Drawing.Image, ByVal lNavBar As String, Optional ByVal lParentGroup As String = Nothing, Optional ByVal lParentGroupLink As String = Nothing, Optional ByVal lFormParam As FormParam = Nothing)
            ' In design mode, SetProperties is skipped and every field keeps its default.
            If Systemove.IsDesignMode Then
                Exit Sub
            End If
            SetProperties(lFormType, lFormCaption, lFormImage, lNavBar, lParentGroup, lParentGroupLink, lFormParam)
        End Sub

        ''' <summary>
        ''' Returns Nothing when no entry matches the type.
        ''' </summary>
        Public Shared Function GetFormImage(ByVal lFormType As Type) As System.Drawing.Image
            Dim Okno As Okno = GetFormByType(lFormType)
            If IsNothing(Okno) = False Then
                Return Okno.FormImage
            End If
            Return Nothing
        End Function

        Public Shared Function GetFormImage(ByVal lFormBarName As String) As System.Drawing.Image
            Dim Okno As Okno = GetFormByBarName(lFormBarName)
            If IsNothing(Okno) = False Then
                Return Okno.FormImage
            End If
            Return Nothing
        End Function

        Public Shared Function GetFormImageByFormName(ByVal lFormName As String) As System.Drawing.Image
            Dim Okno As Okno = GetFormByFormName(lFormName)
            If IsNothing(Okno) = False Then
                Return Okno.FormImage
            End If
            Return Nothing
        End Function

        Public Shared Function GetFormImageBWByFormName(ByVal lFormName As String) As System.Drawing.Image
            Dim Okno As Okno = GetFormByFormName(lFormName)
            If IsNothing(Okno) = False Then
                Return Okno.FormImageBW
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' A direct key lookup: the argument must be the key under which the entry is stored in
        ''' Okna, and an absent key gives Nothing.
        ''' </summary>
        Public Shared Function GetFormByBarName(ByVal lFormName As String) As Okno
            If Okna.ContainsKey(lFormName) Then
                Return Okna(lFormName)
            End If
            Return Nothing

        End Function

        ''' <summary>
        ''' Returns the ParentGroupLink of the first entry, in Okna enumeration order, whose caption
        ''' equals the argument.
        ''' </summary>
        Public Shared Function GetParentGroupLink(lFormCaption As String) As String
            For Each Okno As Okno In Okna.Values
                If Okno.FormCaption = lFormCaption Then
                    Return Okno.ParentGroupLink
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Entries without a FormType are skipped, and matching uses the type's simple Name. With
        ''' FormId2 empty, the first name match is returned; otherwise FormId2 must also be equal,
        ''' and the scan continues past name matches that differ.
        ''' </summary>
        Public Shared Function GetFormByFormName(ByVal lFormName As String, Optional ByVal FormId2 As String = Nothing) As Okno
            For Each Okno As Okno In Okna.Values
                If IsNothing(Okno.FormType) Then Continue For
                If Okno.FormType.Name = lFormName Then
                    If ExtensionsString.IsEmpty(FormId2) Then
                        Return Okno
                    Else
                        If Okno.FormId2 = FormId2 Then
                            Return Okno
                        End If
                    End If
                End If
            Next
            Return Nothing
        End Function

        Public Shared Function GetFormByFormCaption(ByVal lFormCaption As String) As Okno
            For Each Okno As Okno In Okna.Values
                ' Entries with no caption are skipped, and the first exact caption match is
                ' returned.
                If IsNothing(Okno.FormCaption) Then Continue For
                If Okno.FormCaption = lFormCaption Then
                    Return Okno
                End If
            Next
            Return Nothing
        End Function

        Public Shared Function GetMDIFormCaption(ByVal lFormName As String) As String
            ' Returns Nothing when no entry has a form type with this name.
            Dim Win As Okno = GetFormByFormName(lFormName)
            If IsNothing(Win) Then
                Return Nothing
            End If
            Return Win.FormCaption
        End Function

        Public Shared Function GetFormByType(ByVal lFormType As Type) As Okno
            For Each Okno As Okno In Okna.Values
                If IsNothing(Okno.FormType) Then Continue For
                ' Only simple type names are compared, so types that share a Name in different
                ' namespaces resolve to the first such entry.
                If Okno.FormType.Name = lFormType.Name Then
                    Return Okno
                End If
            Next
            Return Nothing
        End Function

    End Class
End Class
