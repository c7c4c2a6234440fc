' Builds and maintains a DevExpress NavBarControl on the main MDI window from the entries in
' bMDIMain.Okna, and handles the mouse events and popup-menu actions on it. InicializujNavBar must
' run first: it creates the control and hooks its events once, then rebuilds every group. Group 0
' is FavNavBarGroup1, filled from the stored list by NacitajOblubene. It is followed by one group
' per form entry (a base-layout link, one link per layout file found on disk, and links for nested
' entries), then by groups for entries without a form type. A right-click stores its hit info in
' hInfo, and AddFavorites, OdstranPolozku, RiesMenuPolozku and Premenuj all act on that stored
' element. The list is saved through UlozOblubene, which writes the links in their current order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports System.Windows.Forms

''' <summary>
''' Zoznam okien vložený do NavBarControl
''' </summary>
Public Class MenuNavBarMdiListHelper
    Inherits MdiMenuHelper
    ''' <summary>
    ''' Public marker key; nothing in this class reads it.
    ''' </summary>
    Public Const EMPTY_NODE_KEY = "Empty"
    Dim TreeMdiList As DevExpress.XtraTreeList.TreeList
    ''' <summary>
    ''' Hit info of the element last right-clicked, stored by PopupMenuOblubeneStromu. AddFavorites,
    ''' OdstranPolozku, RiesMenuPolozku and Premenuj read it without re-checking it, so a popup must
    ''' have been opened before any of them runs.
    ''' </summary>
    Dim hInfo As DevExpress.XtraNavBar.NavBarHitInfo
    ''' <summary>
    ''' TreeStruct of the last right-clicked element, handed out through dajTreeStruct.
    ''' </summary>
    Dim MainlStruct As TreeStruct
    ''' <summary>
    ''' Same control instance as oMdiOkno.BNavBarControl1, assigned only when InicializujNavBar
    ''' creates it.
    ''' </summary>
    Dim BNavBarControl1 As bNavBarControl
    ''' <summary>
    ''' Group 0 of the control, rebuilt on each InicializujNavBar call. UlozOblubeneStrom is a no-op
    ''' while it is Nothing.
    ''' </summary>
    Dim FavNavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    ''' <summary>
    ''' Shared caption and tooltip of group 0, taken from resources.
    ''' </summary>
    Public Shared FAVORITE_NODE_CAPTION As String = My.Resources.Obľúbené

    Sub New(ByVal lMdiOkno As bMDIMain)
        MyBase.New(lMdiOkno)
    End Sub

    ''' <summary>
    ''' Right-button release: finds the element under the cursor and opens the popup menu for it.
    ''' The local hInfo here shadows the field; PopupMenuOblubeneStromu copies it into the field.
    ''' </summary>
    Private Sub navBarControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim control As DevExpress.XtraNavBar.NavBarControl
            control = CType(sender, DevExpress.XtraNavBar.NavBarControl)
            Dim p As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
            Dim hInfo As NavBarHitInfo = control.CalcHitInfo(p)
            Dim cStruct As New TreeStruct
            ' A link hit takes priority over a group hit. Both read the TreeStruct that
            ' InicializujNavBar or AddFavorites stored in Tag.
            If Not hInfo.Link Is Nothing Then
                cStruct = CType(CType(hInfo.Link.Item, NavBarItem).Tag, TreeStruct)
            ElseIf Not hInfo.Group Is Nothing Then
                cStruct = CType(CType(hInfo.Group, NavBarGroup).Tag, TreeStruct)
            End If

            ' On empty space both Name and Key stay empty in the fresh TreeStruct, so no menu
            ' appears.
            If Not String.IsNullOrEmpty(cStruct.Name) Or Not String.IsNullOrEmpty(cStruct.Key) Then
                PopupMenuOblubeneStromu(hInfo, cStruct, p)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Left-click on a group header or link: sets the navigation flags on the main window, then
    ''' asks it to open the clicked entry.
    ''' </summary>
    Private Sub BNavBarControl1_Click(sender As Object, e As EventArgs)
        Dim s = e
        ' Right clicks are left to the MouseUp handler, which shows the popup menu instead.
        If CType(s, System.Windows.Forms.MouseEventArgs).Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        Dim p As DevExpress.XtraNavBar.NavBarHitInfo
        ' Late-bound call on sender. The handler is only attached to the NavBarControl, so
        ' CalcHitInfo resolves at run time.
        p = sender.CalcHitInfo(CType(s, System.Windows.Forms.MouseEventArgs).Location)
        If IsNothing(p.Group) Then Exit Sub
        ' Clicks in a group's bottom area do nothing.
        If p.HitTest = NavBarHitTest.GroupBottom Then Exit Sub
        ' NavigaciaTyp 2 turns NavBarClick off. NavBarClick decides whether NavBarExpandedSet2
        ' runs below and whether group headers get a bold, underlined hot-track font during
        ' InicializujNavBar.
        If oMdiOkno.NavigaciaTyp = 2 Then
            oMdiOkno.NavBarClick = False
        Else
            oMdiOkno.NavBarClick = True
        End If
        ' A held Ctrl key is passed to the main window through the MouseRight flag.
        If bMDIMain.JeStlacenyCTRL Then
            oMdiOkno.MouseRight = True
        Else
            oMdiOkno.MouseRight = False
        End If


        Dim cStruct As New TreeStruct
        If Not p.Link Is Nothing Then
            cStruct = CType(CType(p.Link.Item, NavBarItem).Tag, TreeStruct)

        ElseIf Not p.Group Is Nothing Then
            cStruct = CType(CType(p.Group, NavBarGroup).Tag, TreeStruct)

        End If
        ' The header of group 0 carries the "BarFavorits" struct and opens nothing.
        If cStruct.Name = "BarFavorits" Then Exit Sub
        If oMdiOkno.NavBarClick Then oMdiOkno.NavBarExpandedSet2(p)

        oMdiOkno.ClickSpustFavMenu(cStruct)

    End Sub

    ''' <summary>
    ''' Link clicks open the entry described by the link's TreeStruct. The header of group 0 is
    ''' skipped as in the click handler.
    ''' </summary>
    Private Sub BNavBarControl1_LinkClicked(sender As Object, e As NavBarLinkEventArgs)
        Dim cStruct As TreeStruct = CType(CType(e.Link.Item, NavBarItem).Tag, TreeStruct)
        If cStruct.Name = "BarFavorits" Then Exit Sub
        oMdiOkno.ClickSpustFavMenu(cStruct)

    End Sub

    ''' <summary>
    ''' Remembers whether the navigation pane is expanded, but only in NavigaciaTyp 2. The key is
    ''' "NavPaneState" plus MenuAke in lower case, so MenuAke "Sklad" stores under
    ''' "NavPaneStatesklad".
    ''' </summary>
    Private Sub BNavBarControl1_NavPaneStateChanged(sender As Object, e As EventArgs)
        If oMdiOkno.NavigaciaTyp = 2 Then
            ' The entry is updated in place when the key exists and added otherwise, so repeated
            ' state changes never cause a duplicate-key failure.
            If bMDIMain.NavBarExpanded.ContainsKey("NavPaneState" & MenuAke.ToLower) Then
                bMDIMain.NavBarExpanded.Item("NavPaneState" & MenuAke.ToLower) = (BNavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Expanded)
            Else
                bMDIMain.NavBarExpanded.Add("NavPaneState" & MenuAke.ToLower, BNavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Expanded)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds all groups for the menu named by lMenuAke. Groups.Count and NavBarItemCounter move
    ''' together: each group is appended, and NavBarItemCounter is then used as its index, and it is
    ''' also written into each TreeStruct's Uroven.
    ''' </summary>
    Public Sub InicializujNavBar(ByVal lMenuAke As String)
        Dim NavBarItemCounter As Integer
        Dim LinkCounter As Integer
        Dim Cesta As String
        Dim CestaKontrola As String
        Dim tStruct As TreeStruct
        Dim Caption As String
        Dim tGroup As DevExpress.XtraNavBar.NavBarGroup
        Dim aOkno As bMDIMain.Okno
        Dim aOkno2 As bMDIMain.Okno
        Dim aVstupnyStruct As TreeStruct
        MenuAke = lMenuAke
        oAplikaciaWin = oMdiOkno.AplikaciaWin
        oAplikaciaData = oMdiOkno.AplikaciaData

        ' The control is created and its events hooked only on the first call, so later calls
        ' rebuild the contents without attaching the handlers twice.
        If IsNothing(oMdiOkno.BNavBarControl1) Then
            oMdiOkno.BNavBarControl1 = New bNavBarControl
            oMdiOkno.BNavBarControl1.Parent = oMdiOkno.DockPanel1_Container
            oMdiOkno.BNavBarControl1.Dock = DockStyle.Fill
            oMdiOkno.BNavBarControl1.Width = 150
            oMdiOkno.BNavBarControl1.ToolTipController = oMdiOkno.ToolTipController1
            oMdiOkno.BNavBarControl1.AutoSize = True
            BNavBarControl1 = oMdiOkno.BNavBarControl1
            AddHandler BNavBarControl1.MouseUp, AddressOf navBarControl1_MouseUp
            AddHandler BNavBarControl1.MouseClick, AddressOf BNavBarControl1_Click
            AddHandler BNavBarControl1.LinkClicked, AddressOf BNavBarControl1_LinkClicked
            AddHandler BNavBarControl1.NavPaneStateChanged, AddressOf BNavBarControl1_NavPaneStateChanged
        End If
        ' Application type stamped into every TreeStruct's TypApp below.
        Dim oAplikaciaTyp As ObneDor.Fw.Base.eAplikaciaTyp = oAplikaciaWin.ROT.Aplikacia
        NavBarItemCounter = 0
        LinkCounter = 0
        Cesta = Nothing
        CestaKontrola = Nothing
        ' Groups are cleared so group 0 can be re-created at index 0 and the counters can start
        ' from zero.
        If BNavBarControl1.Groups.Count > 0 Then
            BNavBarControl1.Groups.Clear()
        End If
        tStruct = New TreeStruct
        Caption = ""
        aVstupnyStruct = New TreeStruct
        aVstupnyStruct.Caption = FAVORITE_NODE_CAPTION
        aVstupnyStruct.Uroven = 0
        aVstupnyStruct.Name = "BarFavorits"
        aVstupnyStruct.Key = aVstupnyStruct.Name
        aVstupnyStruct.ParentGroupLink = ""
        aVstupnyStruct.Typ = ObneDor.Fw.Data.etypStruct.NOkno
        aVstupnyStruct.TooltipText = FAVORITE_NODE_CAPTION
        FavNavBarGroup1 = New NavBarGroup(aVstupnyStruct.Caption)
        FavNavBarGroup1.Tag = aVstupnyStruct
        BNavBarControl1.Groups.Add(FavNavBarGroup1)
        BNavBarControl1.Groups(NavBarItemCounter).SmallImage = My.Resources.favorite
        BNavBarControl1.Groups(NavBarItemCounter).Name = aVstupnyStruct.Name
        BNavBarControl1.Groups(NavBarItemCounter).Hint = aVstupnyStruct.TooltipText
        ' Must run before NavBarItemCounter is incremented, because NacitajOblubene adds its links
        ' to the group at this index.
        NacitajOblubene(FavNavBarGroup1, NavBarItemCounter, MenuAke)
        NavBarItemCounter = NavBarItemCounter + 1

        ' When this user setting is on, only group 0 is built.
        If Not oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then

            ' First pass: one group per entry that has a FormType and no ParentGroup.
            For Each Item In bMDIMain.Okna
                aOkno = Item.Value

                ' NavBar matches as a case-insensitive substring, or is absent. For example,
                ' NavBar "Hlavne;Sklad" with MenuAke "sklad" qualifies, and an entry with NavBar
                ' Nothing appears in every menu.
                If ((Not IsNothing(aOkno.NavBar) AndAlso aOkno.NavBar.ToLower.Contains(MenuAke.ToLower)) Or IsNothing(aOkno.NavBar)) And IsNothing(aOkno.ParentGroup) And Not IsNothing(aOkno.FormType) Then
                    ' Entries for which NastavOkna returns True are skipped, and no group is
                    ' created for them.
                    If oMdiOkno.NastavOkna(aOkno) Then Continue For
                    tStruct.Caption = aOkno.FormCaption
                    tStruct.Uroven = NavBarItemCounter
                    tStruct.Typ = ObneDor.Fw.Data.etypStruct.Okno
                    tStruct.GroupName = aOkno.FormType.Name
                    tStruct.Key = Item.Key
                    tStruct.TypApp = oAplikaciaTyp
                    tGroup = New NavBarGroup(aOkno.FormCaption)
                    tGroup.Tag = tStruct
                    BNavBarControl1.Groups.Add(tGroup)
                    BNavBarControl1.Groups(NavBarItemCounter).SmallImage = aOkno.FormImage
                    BNavBarControl1.Groups(NavBarItemCounter).Name = aOkno.FormType.Name
                    BNavBarControl1.Groups(NavBarItemCounter).Hint = String.Format(My.Resources.Skupina_0_s_definovanými_pohľa, aOkno.FormCaption)
                    If oMdiOkno.NavBarClick Then
                        BNavBarControl1.Groups(NavBarItemCounter).AppearanceHotTracked.Font = New System.Drawing.Font(BNavBarControl1.Groups(NavBarItemCounter).AppearanceHotTracked.Font, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
                    End If
                    ' The layout folder for this form is derived by replacing the current layout
                    ' form's name inside LayNew.Cesta. For example, "…\FormA\" with Formular
                    ' "FormA" and FormType "FormB" becomes "…\FormB\". Replace changes every
                    ' occurrence of the name.
                    Cesta = Replace(oMdiOkno.LayNew.Cesta, oMdiOkno.LayNew.Formular.Name, aOkno.FormType.Name)
                    ' The second folder comes from swapping the login name in the path for
                    ' "(All)". The group's login is used when the group shares settings, and the
                    ' user's own login otherwise.
                    If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina.SpolocneNastavenia Then
                        CestaKontrola = Replace(Cesta, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina.LoginMeno, "(All)")
                    Else
                        CestaKontrola = Replace(Cesta, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "(All)")
                    End If

                    ' LinkCounter is the index the next AddItem will occupy. AddItem appends, so
                    ' ItemLinks(LinkCounter) is always the new link only while the counter equals
                    ' the link count.
                    LinkCounter = 0

                    'Add a link item to the group.
                    BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                    Dim NavBarItem As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item
                    Dim NavBarItemLink As NavBarItemLink = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item.Links(0)
                    NavBarItemLink.Group.Name = aOkno.FormType.Name

                    NavBarItem.Caption = My.Resources.ZakladneRozlozenie
                    NavBarItem.SmallImage = My.Resources.NavBarImgSmall
                    NavBarItem.Hint = String.Format(My.Resources.Otvorí_základný_pohľad_formulá, aOkno.FormCaption)

                    ' The first link of every form group opens the base layout. It is added
                    ' whether or not any layout folder exists.
                    tStruct.Caption = My.Resources.ZakladneRozlozenie
                    tStruct.Typ = ObneDor.Fw.Data.etypStruct.ZakladneRozlozenie
                    tStruct.GroupName = aOkno.FormType.Name : tStruct.GroupCaption = aOkno.FormCaption
                    tStruct.rozlozenie = My.Resources.ZakladneRozlozenie
                    tStruct.Uroven = NavBarItemCounter
                    tStruct.Key = Item.Key
                    tStruct.TypApp = oAplikaciaTyp
                    tStruct.TooltipText = String.Format(My.Resources.Otvorí_základný_pohľad_formulá, aOkno.FormCaption)
                    NavBarItem.Tag = tStruct
                    LinkCounter = LinkCounter + 1

                    If My.Computer.FileSystem.DirectoryExists(Cesta) Then
                        Dim textFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = ObneDor.Fw.Base.FastDirectoryEnumerator.GetFiles(Cesta)
                        For Each fileName As String In textFiles
                            ' Only file names containing "upanel" are listed. Files whose name
                            ' contains the base-layout resource text are excluded, because that
                            ' link was already added above; this check is case-sensitive.
                            If fileName.ToLower.Contains("upanel") And Not fileName.Contains(My.Resources.ZakladneRozlozenie) Then
                                Dim Caption2 = My.Computer.FileSystem.GetName(fileName)
                                ' The caption is the file name up to its first dot, so
                                ' "Moj.upanel.xml" becomes "Moj".
                                Caption2 = Caption2.Substring(0, Caption2.IndexOf("."))
                                'Add a link item to the group.
                                BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                                Dim NavBarItem2 As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item
                                Dim NavBarItemLink2 As NavBarItemLink = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item.Links(0)
                                NavBarItemLink2.Group.Name = aOkno.FormType.Name

                                NavBarItem2.Caption = Caption2
                                NavBarItem2.SmallImage = My.Resources.NavBarImgSmall
                                NavBarItem2.Hint = String.Format(My.Resources.Otvorí_vlastný_pohľad_0_formul, Caption2, aOkno.FormCaption)
                                tStruct.Caption = Caption2
                                tStruct.Typ = ObneDor.Fw.Data.etypStruct.VlastneRozlozenie
                                tStruct.Uroven = NavBarItemCounter : tStruct.rozlozenie = Caption2
                                tStruct.GroupName = aOkno.FormType.Name : tStruct.GroupCaption = aOkno.FormCaption
                                tStruct.Key = Item.Key
                                tStruct.TypApp = oAplikaciaTyp
                                tStruct.TooltipText = String.Format(My.Resources.Otvorí_vlastný_pohľad_0_formul, Caption2, aOkno.FormCaption)
                                NavBarItem2.Tag = tStruct

                                LinkCounter = LinkCounter + 1
                            End If
                        Next fileName
                    End If
                    ' The second folder lists every "upanel" file without the base-layout filter.
                    If My.Computer.FileSystem.DirectoryExists(CestaKontrola) Then
                        Dim textFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = ObneDor.Fw.Base.FastDirectoryEnumerator.GetFiles(CestaKontrola)
                        ' Resynchronised from the real count, so these links follow whatever the
                        ' first folder produced.
                        LinkCounter = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks.Count
                        For Each fileName As String In textFiles
                            If fileName.ToLower.Contains("upanel") Then
                                Dim Caption2 = My.Computer.FileSystem.GetName(fileName)
                                Caption2 = Caption2.Substring(0, Caption2.IndexOf("."))
                                'Add a link item to the group.
                                BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                                Dim NavBarItem2 As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item
                                Dim NavBarItemLink2 As NavBarItemLink = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item.Links(0)
                                NavBarItemLink2.Group.Name = aOkno.FormType.Name

                                ' The resource suffix keeps a shared layout apart from a private
                                ' one with the same file name.
                                NavBarItem2.Caption = Caption2 & My.Resources._Spoločné
                                NavBarItem2.SmallImage = My.Resources.NavBarImgSmall
                                NavBarItem2.Hint = String.Format(My.Resources.Otvorí_spoločný_pohľad_0_formu, Caption2, aOkno.FormCaption)
                                tStruct.Caption = Caption2 & My.Resources._Spoločné
                                tStruct.Typ = ObneDor.Fw.Data.etypStruct.SpolocneRozlozenie
                                tStruct.rozlozenie = Caption2
                                tStruct.GroupName = aOkno.FormType.Name : tStruct.GroupCaption = aOkno.FormCaption
                                tStruct.Key = Item.Key
                                tStruct.TypApp = oAplikaciaTyp
                                tStruct.TooltipText = String.Format(My.Resources.Otvorí_spoločný_pohľad_0_formu, Caption2, aOkno.FormCaption)
                                NavBarItem2.Tag = tStruct

                                LinkCounter = LinkCounter + 1
                            End If
                        Next fileName
                    End If
                    ' Entries whose ParentGroup contains this form's caption are added as child
                    ' links, typed VlozenaOkno. They carry the parent's FormId as Name.
                    For Each Item2 In bMDIMain.Okna
                        aOkno2 = Item2.Value
                        If Not IsNothing(aOkno2.ParentGroup) Then
                            If aOkno2.ParentGroup.Contains(aOkno.FormCaption) Then
                                'Add a link item to the group.
                                BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                                Dim NavBarItem3 As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item
                                NavBarItem3.Caption = aOkno2.FormCaption
                                NavBarItem3.Name = aOkno2.ParentGroupLink
                                NavBarItem3.SmallImage = aOkno2.FormImage
                                NavBarItem3.Hint = String.Format("{0} ({1})", aOkno2.FormCaption, aOkno.FormCaption)
                                tStruct.Caption = aOkno2.FormCaption
                                tStruct.Uroven = NavBarItemCounter
                                tStruct.Typ = ObneDor.Fw.Data.etypStruct.VlozenaOkno
                                tStruct.Name = aOkno.FormId
                                tStruct.GroupCaption = Nothing : tStruct.GroupName = Nothing
                                tStruct.ParentGroup = aOkno2.ParentGroup
                                tStruct.ParentGroupLink = aOkno.ParentGroupLink
                                tStruct.Key = Item2.Key
                                tStruct.TypApp = oAplikaciaTyp
                                NavBarItem3.Tag = tStruct
                                LinkCounter = LinkCounter + 1
                            End If
                        End If
                    Next
                    If BNavBarControl1.Groups.Count > NavBarItemCounter Then
                        ' The saved expanded state is keyed by caption plus MenuAke without
                        ' lower-casing, unlike the NavPaneState key. It is not applied in
                        ' NavigaciaTyp 2.
                        If bMDIMain.NavBarExpanded.ContainsKey(BNavBarControl1.Groups(NavBarItemCounter).Caption & MenuAke) Then
                            If Not oMdiOkno.NavigaciaTyp = 2 Then
                                BNavBarControl1.Groups(NavBarItemCounter).Expanded = bMDIMain.NavBarExpanded.Item(BNavBarControl1.Groups(NavBarItemCounter).Caption & MenuAke)
                            End If
                        End If
                    End If
                    NavBarItemCounter = NavBarItemCounter + 1

                End If
            Next


            ' Second pass: entries with neither FormType nor ParentGroup get their own group,
            ' typed FromOkno. These groups are appended after all form groups.
            For Each Item In bMDIMain.Okna
                aOkno = Item.Value

                If IsNothing(aOkno.FormType) And IsNothing(aOkno.ParentGroup) And ((Not IsNothing(aOkno.NavBar) AndAlso aOkno.NavBar.ToLower.Contains(MenuAke.ToLower)) Or (IsNothing(aOkno.NavBar))) Then
                    If oMdiOkno.NastavOkna(aOkno) Then Continue For
                    Dim tGroup2 = New NavBarGroup(aOkno.FormCaption)
                    BNavBarControl1.Groups.Add(tGroup2)
                    BNavBarControl1.Groups(NavBarItemCounter).SmallImage = aOkno.FormImage
                    tStruct.Caption = aOkno.FormCaption
                    tStruct.Uroven = NavBarItemCounter
                    tStruct.Name = aOkno.FormId
                    tStruct.ParentGroupLink = aOkno.ParentGroupLink
                    tStruct.Typ = ObneDor.Fw.Data.etypStruct.FromOkno
                    tStruct.Key = Item.Key
                    tStruct.TypApp = oAplikaciaTyp
                    tGroup2.Tag = tStruct
                    ' An entry with no BarName but with a ParentGroupLink gets a first link that
                    ' shares the group's own TreeStruct.
                    If IsNothing(aOkno.BarName) And IsNothing(aOkno.FormType) And IsNothing(aOkno.ParentGroup) And Not IsNothing(aOkno.ParentGroupLink) Then
                        BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                        Dim NavBarItem2 As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(0).Item
                        NavBarItem2.Name = aOkno.ParentGroupLink
                        NavBarItem2.Caption = aOkno.FormCaption
                        NavBarItem2.Tag = tGroup2.Tag
                    End If

                    BNavBarControl1.Groups.Item(NavBarItemCounter).Hint = String.Format("{0}", aOkno.FormCaption)

                    LinkCounter = 0


                    For Each Item2 In bMDIMain.Okna
                        aOkno2 = Item2.Value
                        ' Child entries here need an exact NavBar match and a ParentGroup
                        ' containing this caption. Because Contains matches substrings, a
                        ' ParentGroup "eFaktúry" would also match a group "Faktúry"; that one pair
                        ' is excluded explicitly.
                        If Not IsNothing(aOkno2.ParentGroup) AndAlso aOkno2.NavBar.ToLower = MenuAke AndAlso aOkno2.ParentGroup.Contains(aOkno.FormCaption) AndAlso Not (aOkno2.ParentGroup = "eFaktúry" AndAlso aOkno.FormCaption = "Faktúry") Then
                            'Add a link item to the group.
                            BNavBarControl1.Groups(NavBarItemCounter).AddItem()
                            Dim NavBarItem As NavBarItem = BNavBarControl1.Groups(NavBarItemCounter).ItemLinks(LinkCounter).Item
                            NavBarItem.Caption = aOkno2.FormCaption
                            NavBarItem.Name = aOkno2.ParentGroupLink
                            NavBarItem.SmallImage = aOkno2.FormImage
                            NavBarItem.Hint = String.Format("{0} ({1})", aOkno2.FormCaption, aOkno.FormCaption)
                            tStruct.Caption = aOkno2.FormCaption
                            tStruct.Uroven = NavBarItemCounter
                            tStruct.ParentGroup = aOkno2.ParentGroup
                            tStruct.ParentGroupLink = aOkno2.ParentGroupLink
                            tStruct.GroupCaption = Nothing : tStruct.GroupName = Nothing

                            tStruct.Typ = ObneDor.Fw.Data.etypStruct.Vlozena
                            tStruct.Key = Item2.Key
                            tStruct.TypApp = oAplikaciaTyp
                            NavBarItem.Tag = tStruct
                            LinkCounter = LinkCounter + 1
                        End If
                    Next
                    If bMDIMain.NavBarExpanded.ContainsKey(BNavBarControl1.Groups(NavBarItemCounter).Caption & MenuAke) Then
                        If Not oMdiOkno.NavigaciaTyp = 2 Then
                            BNavBarControl1.Groups(NavBarItemCounter).Expanded = bMDIMain.NavBarExpanded.Item(BNavBarControl1.Groups(NavBarItemCounter).Caption & MenuAke)
                        End If
                    End If
                    NavBarItemCounter = NavBarItemCounter + 1
                End If

            Next
        End If
        If BNavBarControl1.Groups.Count > 0 Then
            BNavBarControl1.Visible = True
        Else
            BNavBarControl1.Visible = False


        End If
    End Sub


    ''' <summary>
    ''' Prepares and shows the context menu for the hit element. It records the hit info and the
    ''' struct in fields, so later menu commands know which link or group they act on.
    ''' </summary>
    Public Sub PopupMenuOblubeneStromu(ByVal lhInfo As DevExpress.XtraNavBar.NavBarHitInfo, ByVal lStruct As TreeStruct, ByVal clickPoint As System.Drawing.Point)
        hInfo = lhInfo
        Dim Caption As String = ""
        If Not hInfo.Link Is Nothing Then
            Caption = CType(hInfo.Link.Item, NavBarItem).Caption
        ElseIf Not hInfo.Group Is Nothing Then
            Caption = CType(hInfo.Group, NavBarGroup).Caption
        End If

        MainlStruct = lStruct
        oAplikaciaWin = oMdiOkno.AplikaciaWin
        oAplikaciaData = oMdiOkno.AplikaciaData

        Dim PopupMenuHL1 As New DevExpress.Utils.Menu.DXPopupMenu(Nothing)
        'Add items to the popup menu.
        Dim DajAfterPridaj As Boolean
        ' Tells UkazMenu whether group 0 already has links.
        If FavNavBarGroup1.ItemLinks.Count > 0 Then DajAfterPridaj = True
        Dim dajBefotake As Boolean
        ' Tells UkazMenu whether the clicked group has exactly one link.
        If hInfo.Group.ItemLinks.Count = 1 Then dajBefotake = True
        Dim navMenu As EventHandler
        navMenu = AddressOf StromOblubeneMenuHandler
        ' UkazMenu fills the menu, wiring StromOblubeneMenuHandler as its item handler and using
        ' the caption found above.
        UkazMenu(lStruct, PopupMenuHL1, DajAfterPridaj, dajBefotake, navMenu, Caption)
        'Show the popup menu on the form.
        BPopupMenuHL = PopupMenuHL1

        ' The menu opens at the click point, relative to the nav bar, through the main window's
        ' bar manager.
        BPopupMenuHL.Show(oMdiOkno.BarManagerMdi, oMdiOkno.BNavBarControl1, clickPoint)
    End Sub
    ''' <summary>
    ''' Struct of the last right-clicked element, as stored by PopupMenuOblubeneStromu.
    ''' </summary>
    Public Overrides Function dajTreeStruct() As TreeStruct
        Return MainlStruct
    End Function

    Public Overrides Sub UlozOblubeneStrom()
        If Not FavNavBarGroup1 Is Nothing Then UlozOblubene(FavNavBarGroup1)
    End Sub
    ''' <summary>
    ''' Removes the first link in group 0 whose Key and display name both match lStruct, then lets
    ''' the base class do its own removal. The display name is built as in AddFavorites. For
    ''' non-Okno types with a GroupCaption it is "GroupCaption - caption", with the caption
    ''' lower-cased: "Orders" plus "Default" gives "Orders - default".
    ''' </summary>
    Public Overrides Sub RemoveFromFavorites(ByVal lStruct As TreeStruct)
        Dim jeVFavortiesStruct As TreeStruct
        Dim jeVFavortiesNazov = ""
        Dim jeVFavortiesNazov2 As String = lStruct.Caption
        If lStruct.Typ <> ObneDor.Fw.Data.etypStruct.Okno Then
            If Not String.IsNullOrEmpty(lStruct.GroupCaption) Then
                jeVFavortiesNazov2 = lStruct.GroupCaption & " - " & jeVFavortiesNazov2.ToLower
            End If
        End If

        Dim ItemFractionCopy As DevExpress.XtraNavBar.NavBarItemLink = Nothing
        For Each link As DevExpress.XtraNavBar.NavBarItemLink In FavNavBarGroup1.ItemLinks
            ' Links whose Tag is missing or not a TreeStruct are ignored.
            If Not IsNothing(CType(link.Item, DevExpress.XtraNavBar.NavElement).Tag) AndAlso TypeOf CType(link.Item, DevExpress.XtraNavBar.NavElement).Tag Is TreeStruct Then
                jeVFavortiesStruct = CType(CType(link.Item, DevExpress.XtraNavBar.NavElement).Tag, TreeStruct)
                If jeVFavortiesStruct.Key = lStruct.Key Then
                    jeVFavortiesNazov = jeVFavortiesStruct.Caption
                    If jeVFavortiesStruct.Typ <> ObneDor.Fw.Data.etypStruct.Okno Then
                        If Not String.IsNullOrEmpty(jeVFavortiesStruct.GroupCaption) Then
                            jeVFavortiesNazov = jeVFavortiesStruct.GroupCaption & " - " & jeVFavortiesNazov.ToLower
                        End If
                    End If

                    ' Key alone is not enough, because the same form can be listed several times
                    ' with different layouts. The composed name tells them apart.
                    If jeVFavortiesNazov2 = jeVFavortiesNazov Then
                        ItemFractionCopy = link
                        Exit For
                    End If
                End If
            End If
        Next
        ' When nothing matched, only the base removal runs.
        If Not IsNothing(ItemFractionCopy) Then
            FavNavBarGroup1.ItemLinks.Remove(ItemFractionCopy.Item)
        End If

        MyBase.RemoveFromFavorites(lStruct)

    End Sub

    ''' <summary>
    ''' Appends lStruct to group 0 unless jeVFavorites reports it is already there, so duplicates
    ''' are refused. Layout links inherit the IconIndex of the right-clicked group unless nemenikonu
    ''' is True. The icon comes from the form entry for Otvorene items and from the clicked link or
    ''' group otherwise, so hInfo must be set.
    ''' </summary>
    Public Overrides Sub AddFavorites(ByVal lStruct As TreeStruct, ByVal zvonka As Boolean, Optional ByVal nemenikonu As Boolean = False)
        Dim Ikona As System.Drawing.Image
        Dim navBarItem As NavBarItem
        Dim navBarItemLink As DevExpress.XtraNavBar.NavBarItemLink
        ' Or here evaluates all three type tests, and AndAlso guards the hInfo checks.
        If (lStruct.Typ = ObneDor.Fw.Data.etypStruct.ZakladneRozlozenie Or lStruct.Typ = ObneDor.Fw.Data.etypStruct.VlastneRozlozenie Or lStruct.Typ = ObneDor.Fw.Data.etypStruct.SpolocneRozlozenie) And (Not hInfo Is Nothing AndAlso Not hInfo.Group Is Nothing) Then
            If Not nemenikonu Then
                lStruct.IconIndex = CType(CType(hInfo.Group, DevExpress.XtraNavBar.NavElement).Tag, TreeStruct).IconIndex
            End If
        End If
        If jeVFavorites(lStruct) Then Exit Sub

        Ikona = Nothing
        If lStruct.Typ = ObneDor.Fw.Data.etypStruct.Otvorene Then
            Ikona = bMDIMain.Okna.Item(lStruct.Key).FormImage
        Else
            If Not hInfo.Link Is Nothing Then
                Ikona = CType(hInfo.Link.Item, NavBarItem).SmallImage
            ElseIf Not hInfo.Group Is Nothing Then
                Ikona = CType(hInfo.Group, NavBarGroup).SmallImage
            End If
        End If
        ' Uses the same composed name as RemoveFromFavorites, so a later removal can match this
        ' link.
        Dim nazov As String = lStruct.Caption
        If lStruct.Typ <> ObneDor.Fw.Data.etypStruct.Okno Then
            If Not String.IsNullOrEmpty(lStruct.GroupCaption) Then
                nazov = lStruct.GroupCaption & " - " & nazov.ToLower
            End If
        End If
        nazov = nazov

        lStruct.Favorit = True
        ' The application type is appended in brackets: "{1} [{0}]" turns tooltip "Open" into
        ' "Open [X]", where X is the application type.
        lStruct.TooltipText = String.Format("{1} [{0}]", oAplikaciaWin.ROT.Aplikacia, lStruct.TooltipText)
        lStruct.textNadpis = nazov
        lStruct.PovodnyNadpis = nazov

        FavNavBarGroup1.AddItem()
        ' AddItem appends, so the last link in the group is the new one.
        navBarItem = FavNavBarGroup1.ItemLinks.Item(FavNavBarGroup1.ItemLinks.Count - 1).Item
        navBarItemLink = FavNavBarGroup1.ItemLinks.Item(FavNavBarGroup1.ItemLinks.Count - 1).Item.Links(0)
        navBarItemLink.Group.Name = lStruct.Key
        navBarItem.Caption = lStruct.textNadpis
        navBarItem.SmallImage = Ikona
        navBarItem.Tag = lStruct
        ' The group is expanded unless the user setting says otherwise.
        FavNavBarGroup1.Expanded = Not oAplikaciaData.NastaveniaFw.Uzivatel.NerozbalovatOblubeneVLavomMenu
        ' When zvonka is True nothing is saved here, so the change persists only when
        ' UlozOblubeneStrom is called later.
        If zvonka Then
        Else
            UlozOblubeneStrom()
        End If
    End Sub


    ''' <summary>
    ''' Saves the TreeStruct of every link in the given group, in display order, so link moves also
    ''' change the stored order. It then refreshes the toolbar list with BarToolFavoritSet. The
    ''' parameter hides the field of the same name.
    ''' </summary>
    Public Sub UlozOblubene(ByVal FavNavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup)
        Dim tStruct As TreeStruct
        Dim tSl As New List(Of TreeStruct)
        For Each tBarLink As DevExpress.XtraNavBar.NavBarItemLink In FavNavBarGroup1.ItemLinks
            tStruct = CType(CType(tBarLink.Item, DevExpress.XtraNavBar.NavElement).Tag, TreeStruct)
            tSl.Add(tStruct)
        Next
        UlozOblubeneDoXML(tSl)
        BarToolFavoritSet()

    End Sub
    ''' <summary>
    ''' Removes the right-clicked link from group 0 and returns how many links remain. It does not
    ''' save.
    ''' </summary>
    Public Overrides Function OdstranPolozku() As Integer
        FavNavBarGroup1.ItemLinks.Remove(hInfo.Link.Item)
        Return FavNavBarGroup1.ItemLinks.Count
    End Function

    ''' <summary>
    ''' Runs one popup command on the right-clicked link. 19 restores the original caption
    ''' (PovodnyNadpis), and 20 asks for a new caption starting from the current one. 3 clears group
    ''' 0 without saving. 21 to 24 move the link up one, down one, to the top or to the bottom. 25
    ''' and 26 collapse or expand every group. Any other code does nothing.
    ''' </summary>
    Public Overrides Sub RiesMenuPolozku(ByVal cosadeje As Integer, ByVal lStruct As TreeStruct)
        Select Case cosadeje
            Case 19
                Premenuj(lStruct, lStruct.PovodnyNadpis)
            Case 20
                Dim MyInput As String
                MyInput = DajNazov(CType(hInfo.Link.Item, NavBarItem).Caption)
                Premenuj(lStruct, MyInput)
            Case 3
                FavNavBarGroup1.ItemLinks.Clear()

            Case 21
                Dim index As Integer
                ' With links A, B, C, D and the click on C (index 2), code 21 moves C to index 1.
                ' On A (index 0) nothing moves and nothing is saved.
                index = FavNavBarGroup1.ItemLinks.IndexOf(hInfo.Link)
                If index > 0 Then
                    FavNavBarGroup1.ItemLinks.Move(index, index - 1)
                    UlozOblubeneStrom()
                End If
            Case 22
                Dim index As Integer
                index = FavNavBarGroup1.ItemLinks.IndexOf(hInfo.Link)
                ' The last link cannot move further down, so this code then does nothing.
                If index < FavNavBarGroup1.ItemLinks.Count - 1 Then
                    FavNavBarGroup1.ItemLinks.Move(index, index + 1)
                    UlozOblubeneStrom()
                End If
            Case 23
                Dim index As Integer
                index = FavNavBarGroup1.ItemLinks.IndexOf(hInfo.Link)
                If Not index = 0 Then
                    FavNavBarGroup1.ItemLinks.Move(index, 0)
                    UlozOblubeneStrom()
                End If
            Case 24
                Dim index As Integer
                index = FavNavBarGroup1.ItemLinks.IndexOf(hInfo.Link)
                If Not index = FavNavBarGroup1.ItemLinks.Count - 1 Then
                    FavNavBarGroup1.ItemLinks.Move(index, FavNavBarGroup1.ItemLinks.Count - 1)
                    UlozOblubeneStrom()
                End If
            Case 25
                ChangeItemsState(BNavBarControl1, NavPaneState.Collapsed)
            Case 26
                ChangeItemsState(BNavBarControl1, NavPaneState.Expanded)
        End Select


    End Sub

    ''' <summary>
    ''' Expands or collapses each group according to whether state is Expanded, under a wait cursor.
    ''' The previous cursor is restored afterwards.
    ''' </summary>
    Private Sub ChangeItemsState(ByVal navBar As NavBarControl, ByVal state As NavPaneState)
        Dim currentCursor As System.Windows.Forms.Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        For Each group As NavBarGroup In navBar.Groups
            group.Expanded = state = NavPaneState.Expanded
        Next group

        Cursor.Current = currentCursor
    End Sub


    ''' <summary>
    ''' Renames the right-clicked link. An empty or Nothing input leaves everything unchanged. The
    ''' new text is stored as the caption and as textNadpis in the link's tag, then saved and passed
    ''' on to the toolbar.
    ''' </summary>
    Private Sub Premenuj(ByVal lStruct As TreeStruct, ByVal MyInput As String)
        If Not String.IsNullOrEmpty(MyInput) Then
            CType(hInfo.Link.Item, NavBarItem).Caption = MyInput

            Dim tStruct As TreeStruct = CType(CType(hInfo.Link.Item, NavBarItem).Tag, TreeStruct)
            tStruct.textNadpis = MyInput
            ' The tag is assigned back after textNadpis is changed, so the link carries the new
            ' text when UlozOblubene reads it.
            CType(hInfo.Link.Item, NavBarItem).Tag = tStruct
            UlozOblubeneStrom()
            PremenujToolBarItem(lStruct, MyInput)
        End If
    End Sub

    ''' <summary>
    ''' Loads the stored list into the group at index lcounter of the main window's control, using
    ''' the TreeStruct as saved. Only the icon comes from the current form entry, looked up by Key.
    ''' With no stored list no links are added, but the toolbar is still refreshed.
    ''' </summary>
    Public Sub NacitajOblubene(ByVal lFavNavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup, ByVal lcounter As Integer, ByVal lMenuAke As String)
        Dim aOkno As bMDIMain.Okno
        MenuAke = lMenuAke
        FavNavBarGroup1 = lFavNavBarGroup1
        ' The list is always read with argument 0.
        Dim PozicieStrom = NacitajOblubeneZXML(0)

        If Not PozicieStrom Is Nothing Then
            Dim itemCounter As Integer
            itemCounter = 0

            For Each Item As TreeStruct In PozicieStrom
                aOkno = bMDIMain.Okna.Item(Item.Key)
                ' The group starts empty after InicializujNavBar clears it, so itemCounter equals
                ' the index of each appended link.
                oMdiOkno.BNavBarControl1.Groups(lcounter).AddItem()
                Dim NavBarItem As NavBarItem = oMdiOkno.BNavBarControl1.Groups(lcounter).ItemLinks(itemCounter).Item

                Dim NavBarItemLink As NavBarItemLink = oMdiOkno.BNavBarControl1.Groups(lcounter).ItemLinks(itemCounter).Item.Links(0)
                NavBarItemLink.Group.Name = Item.Key
                NavBarItem.Caption = Item.textNadpis
                NavBarItem.SmallImage = aOkno.FormImage
                NavBarItem.Hint = Item.TooltipText
                NavBarItem.Tag = Item
                itemCounter = itemCounter + 1
            Next
            FavNavBarGroup1.Expanded = Not oAplikaciaData.NastaveniaFw.Uzivatel.NerozbalovatOblubeneVLavomMenu

        End If
        BarToolFavoritSet()

    End Sub

    ''' <summary>
    ''' Runs the base cleanup, detaches the four handlers attached in InicializujNavBar, then
    ''' disposes the control. This is the same instance the main window holds.
    ''' </summary>
    Public Overrides Sub disposuj()
        MyBase.disposuj()
        If Not IsNothing(BNavBarControl1) Then
            RemoveHandler BNavBarControl1.MouseUp, AddressOf navBarControl1_MouseUp
            RemoveHandler BNavBarControl1.MouseClick, AddressOf BNavBarControl1_Click
            RemoveHandler BNavBarControl1.LinkClicked, AddressOf BNavBarControl1_LinkClicked
            RemoveHandler BNavBarControl1.NavPaneStateChanged, AddressOf BNavBarControl1_NavPaneStateChanged
        End If

        BNavBarControl1.Dispose()
        BNavBarControl1 = Nothing
        oAplikaciaData = Nothing
        oAplikaciaWin = Nothing

    End Sub
End Class
