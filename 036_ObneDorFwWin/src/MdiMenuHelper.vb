' Builds and maintains the favourites toolbar and the context menus of an MDI main window.
' NacitajOblubeneZXML reads favourites from an XML file through the XPO XmlDataSet provider into a
' list of TreeStruct, and BarToolFavoritSet turns that list into toolbar buttons.
' UlozOblubeneDoXML rewrites the stored records from a list. UkazMenu fills a DXPopupMenu with
' items whose Tag is an integer action code, a TreeStruct or a TreeStruct2, and
' StromOblubeneMenuHandler dispatches on that Tag. Much of the add, remove and reorder work goes
' to overridable methods that are empty here, while listStructFavorites, set on every load and
' save, is what jeVFavorites checks membership against. VytvorToolBarZHlavnehoManu builds a second
' kind of toolbar from bMDIMain.Okna filtered by MenuAke and keeps the hidden buttons in a
' per-user file.
Imports System.IO
Imports ObneDor.Fw.Win.MDM
Imports DevExpress.LookAndFeel
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win.bMDIMain
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils.Menu

Public Class MdiMenuHelper
    ''' <summary>
    ''' Main window whose barToolMain, BarToolCrmVarManager, LayNew and user settings every toolbar
    ''' and menu builder here works on.
    ''' </summary>
    Public oMdiOkno As bMDIMain
    ''' <summary>
    ''' Taken from the main window in the constructor; it supplies the favourites file path and the
    ''' current user for layout paths.
    ''' </summary>
    Public oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' The constructor does not assign this field, so it must be set before UlozOblubeneDoXML,
    ''' RemoveFromFavorites or the handler cases that read user settings through it are called.
    ''' </summary>
    Public oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Last list loaded by NacitajOblubeneZXML or saved by UlozOblubeneDoXML. It is Nothing after a
    ''' load that found no records, and jeVFavorites then reports nothing as a favourite.
    ''' </summary>
    Public listStructFavorites As List(Of TreeStruct)
    ''' <summary>
    ''' Wrapper that lets a menu item's Tag carry a TreeStruct with a different meaning:
    ''' StromOblubeneMenuHandler adds a wrapped struct to favourites instead of opening it.
    ''' </summary>
    Private Structure TreeStruct2
        Public struc As TreeStruct
    End Structure
    ''' <summary>
    ''' Popup that is hidden before a button-edit click acts; the calls use ?. so it may stay unset.
    ''' </summary>
    Public BPopupMenuHL As DXPopupMenu
    ''' <summary>
    ''' Menu filter: it is matched case-insensitively as a substring of each window's NavBar, it
    ''' forms part of the hidden-items file name, and it is passed to Navigacia when the menu is
    ''' rebuilt.
    ''' </summary>
    Public MenuAke As String

    Public Sub New(lMdiOkno As bMDIMain)
        oMdiOkno = lMdiOkno
        oAplikaciaWin = oMdiOkno.AplikaciaWin

    End Sub
#Region "!!! Dolezite nasledujuce metody musia byt implementovane v odvodenych triedach !!!"

#Region "Pre Zoznam oblubene v tool bare"

    ''' <summary>
    ''' The caller owns and disposes the returned layer. AutoCreateOption.DatabaseAndSchema lets XPO
    ''' create the file and its schema when they are missing, which matters after the catch block in
    ''' NacitajOblubeneZXML deletes a file that could not be read.
    ''' </summary>
    Private Function GetXmlDataLayer() As DevExpress.Xpo.IDataLayer

        Dim XpoFileName As String = oAplikaciaWin.FavoritesSubor(Nothing)

        Dim lDatabase As String = String.Format("XpoProvider=XmlDataSet;Data Source={0}", XpoFileName)
        Dim lDataLayer As DevExpress.Xpo.IDataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(lDatabase, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

        Return lDataLayer
    End Function

    ''' <summary>
    ''' Loads favourites from the XML file and builds the toolbar from them; the icon index filled
    ''' by the loader is not used.
    ''' </summary>
    Public Overridable Sub BarToolFavoritSet()
        Dim lIconIndexMain As Integer
        BarToolFavoritSet(NacitajOblubeneZXML(lIconIndexMain))
    End Sub

    ''' <summary>
    ''' A Nothing list leaves the toolbar as it is. When the navigation bar is switched off, the bar
    ''' is hidden before any manager is touched. The previous manager is unhooked and disposed
    ''' before the empty-list check, so an empty list still ends click handling on the old buttons.
    ''' </summary>
    Public Sub BarToolFavoritSet(ByVal listStruct As List(Of TreeStruct))

        If listStruct Is Nothing Then Exit Sub

        If Not oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista Then
            oMdiOkno.barToolMain.Visible = False
            Exit Sub
        End If

        If oMdiOkno.BarToolCrmVarManager IsNot Nothing Then
            RemoveHandler oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ItemClick
            oMdiOkno.BarToolCrmVarManager.Dispose()
        End If

        If listStruct.Count = 0 Then Exit Sub
        ' Reset removes the old links so that buttons from an earlier call are not repeated.
        oMdiOkno.barToolMain.Reset()

        oMdiOkno.barToolMain.Visible = True
        oMdiOkno.BarToolCrmVarManager = New BarManager()
        oMdiOkno.BarToolCrmVarManager.AllowCustomization = False
        ' The button creation is batched between BeginUpdate and the EndUpdate after the loop.
        oMdiOkno.BarToolCrmVarManager.BeginUpdate()
        Dim lName As String = ""
        Try
            For Each lStruct As TreeStruct In listStruct
                lName = lStruct.Key
                If Not String.IsNullOrEmpty(lName) Then
                    ' Keys not registered in bMDIMain.Okna are skipped without notice, so a stored
                    ' favourite whose window is unknown in this session gets no button.
                    If bMDIMain.Okna.ContainsKey(lName) Then
                        Dim okno = bMDIMain.Okna(lName)
                        If okno IsNot Nothing Then
                            Dim bbut As New BarButtonItem(oMdiOkno.BarToolCrmVarManager, lName)
                            bbut.Glyph = okno.FormImage
                            bbut.Name = lName
                            ' The whole TreeStruct travels in Tag; barManager_ItemClick reads it
                            ' back to open the entry.
                            bbut.Tag = lStruct

                            Dim pomademkGroup As String = ""
                            ' The window caption and application type are appended only when the
                            ' favourite's own title does not contain the caption (a case-sensitive
                            ' check). Example: title "My orders" with caption "Orders" gives "My
                            ' orders", a line break, then "Orders[X]". Title "Orders open" stays
                            ' as it is.
                            If Not lStruct.textNadpis.Contains(okno.FormCaption) Then pomademkGroup = String.Format("{0}{1}[{2}]", vbCrLf, okno.FormCaption, lStruct.TypApp.ToString)
                            bbut.Caption = String.Format("{0}{1}", lStruct.textNadpis, pomademkGroup)

                            oMdiOkno.barToolMain.AddItem(bbut)

                        End If
                    End If
                End If

            Next
        Finally
        End Try
        ' The handler is attached once, to the newly created manager, after all buttons exist.
        AddHandler oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ItemClick
        oMdiOkno.BarToolCrmVarManager.EndUpdate()

    End Sub
    ''' <summary>
    ''' Registers the menu-record windows first so that their keys resolve, then reads every stored
    ''' record in ascending Pozicia order and keeps only those whose Key is in bMDIMain.Okna. It
    ''' returns Nothing when the store holds no records. Any exception deletes the favourites file,
    ''' and whatever was collected before the exception is still returned and stored in
    ''' listStructFavorites.
    ''' </summary>
    Friend Function NacitajOblubeneZXML(ByRef lIconIndex As Integer) As List(Of TreeStruct)

        Dim listStruct As List(Of TreeStruct) = Nothing
        ' Must come before the read: favourites of menu-record type use the enum name as Key, and
        ' that key exists in bMDIMain.Okna only after PridajMenuZaznamDoOkien has registered it.
        PridajKolekciuMenuZaznam(lIconIndex)

        Try
            Using XmlDataLayer = GetXmlDataLayer()
                Using SunSession As New DevExpress.Xpo.UnitOfWork(XmlDataLayer)

                    Dim collection = New DevExpress.Xpo.XPCollection(Of tOblubeneMdiMenu)(SunSession)

                    Dim sort As New DevExpress.Xpo.SortingCollection()
                    ' Pozicia is written as 0, 1, 2… by UlozOblubeneDoXML, so this sort restores
                    ' the saved order.
                    sort.Add(New DevExpress.Xpo.SortProperty("Pozicia", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    collection.Sorting = sort

                    ' An empty store leaves listStruct as Nothing rather than an empty list, and
                    ' BarToolFavoritSet then exits at its first check.
                    If collection.Count > 0 Then
                        listStruct = New List(Of TreeStruct)
                        For Each rec In collection
                            Dim lName As String = ""
                            If Not String.IsNullOrEmpty(rec.Key) Then
                                lName = rec.Key
                                If Not String.IsNullOrEmpty(lName) Then
                                    If bMDIMain.Okna.ContainsKey(lName) Then
                                        Dim okno = bMDIMain.Okna(lName)
                                        Dim strucTreeView As New TreeStruct
                                        ' Assigning Nothing to a structure resets every field to
                                        ' its default, so fields not set below, such as IconIndex,
                                        ' start at 0 or Nothing.
                                        strucTreeView = Nothing
                                        strucTreeView.Name = okno.FormId
                                        strucTreeView.Caption = rec.Caption
                                        strucTreeView.rozlozenie = rec.rozlozenie
                                        strucTreeView.Uroven = 0
                                        strucTreeView.Typ = rec.Typ
                                        strucTreeView.TypApp = rec.TypApp
                                        strucTreeView.OidZdroj = rec.OidZdroj
                                        ' Group entries without a form type give Nothing here
                                        ' instead of failing.
                                        strucTreeView.GroupName = okno.FormType?.Name
                                        strucTreeView.GroupCaption = okno.FormCaption
                                        strucTreeView.Key = rec.Key
                                        strucTreeView.Favorit = True
                                        strucTreeView.textNadpis = rec.textNadpis
                                        strucTreeView.PovodnyNadpis = rec.PovodnyNadpis
                                        ' Example: a window caption "Orders" with TypApp X gives
                                        ' the tooltip "Orders [X]".
                                        strucTreeView.TooltipText = $"{okno.FormCaption} [{strucTreeView.TypApp.ToString}]"

                                        listStruct.Add(strucTreeView)
                                    End If
                                End If
                            End If

                        Next
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' The file that could not be read is removed so that the next load starts from a new
            ' empty file instead of failing again.
            Dim fil As New FileInfo(oAplikaciaWin.FavoritesSubor(Nothing))
            If fil.Exists Then
                fil.Delete()
            End If
        End Try
        listStructFavorites = listStruct
        Return listStruct
    End Function
    ''' <summary>
    ''' Registers a window in bMDIMain.Okna for each value HodnotyEnumu returns for
    ''' enumTypMenuZaznam. Each value is parsed back from its name into the enum.
    ''' </summary>
    Sub PridajKolekciuMenuZaznam(ByRef lIconIndex As Integer)

        For Each lTyp In HodnotyEnumu(GetType(enumTypMenuZaznam))
            PridajMenuZaznamDoOkien(CType([Enum].Parse(GetType(enumTypMenuZaznam), lTyp.ToString), enumTypMenuZaznam), lIconIndex)
        Next

    End Sub
    ''' <summary>
    ''' Converts a menu record into a favourite entry and passes it to AddFavorites with nemenikonu
    ''' True; in this class AddFavorites is empty, so the effect depends on a derived class.
    ''' </summary>
    Public Sub PridajMenuZaznam(ltMenuZaznam As tMenuZaznam)

        Dim lStru = DajStruZMenuZaznam(ltMenuZaznam)
        AddFavorites(lStru, False, True)

    End Sub
    ''' <summary>
    ''' Key is the enum name of the record type, the same key PridajMenuZaznamDoOkien registers, so
    ''' the entry resolves in bMDIMain.Okna. OidZdroj links it to the source record, and IconIndex
    ''' ends at -1.
    ''' </summary>
    Private Function DajStruZMenuZaznam(ltMenuZaznam As tMenuZaznam) As TreeStruct

        Dim strucTreeView As New TreeStruct
        strucTreeView.Favorit = True
        strucTreeView.Key = ltMenuZaznam.Typ.ToString
        strucTreeView.Caption = ltMenuZaznam.Nazov
        strucTreeView.OidZdroj = ltMenuZaznam.Oid
        strucTreeView.IconIndex = 0
        strucTreeView.IconIndex = -1
        strucTreeView.Typ = etypStruct.sMenuZaznam

        Return strucTreeView
    End Function
    ''' <summary>
    ''' Registers a window only when its key is not there yet, so repeated calls add nothing. Only
    ''' the five listed types get a form type; any other value leaves lTypOkna Nothing and is not
    ''' registered.
    ''' </summary>
    Private Sub PridajMenuZaznamDoOkien(lTyp As enumTypMenuZaznam, ByRef lIconIndex As Integer)
        If Not bMDIMain.Okna.ContainsKey(lTyp.ToString) Then
            Dim lImage As System.Drawing.Image = My.Resources.menu_16
            Dim lTypOkna As Type = Nothing
            Select Case lTyp
                Case enumTypMenuZaznam.Ankety
                    lImage = My.Resources.ExcelKT
                    lTypOkna = GetType(FormExcelPivot)
                Case enumTypMenuZaznam.Analyza
                    lImage = My.Resources.bopivotchart_16x16
                    lTypOkna = GetType(PivotForm)
                Case enumTypMenuZaznam.Dashboard
                    lImage = My.Resources.Navigation_Item_Dashboard
                    lTypOkna = GetType(DashPreview)
                Case enumTypMenuZaznam.Report
                    lImage = My.Resources.BO_Report
                    lTypOkna = GetType(FormPdfViewer)
                Case enumTypMenuZaznam.excel
                    lTypOkna = GetType(FormExcel)
                    lImage = My.Resources.Action_Export_ToExcel
            End Select
            If lTypOkna IsNot Nothing Then

                ' Menu-record windows go into the group "BI" and are marked with the Menu
                ' application type.
                Dim okno As New bMDIMain.Okno(lTypOkna, lTyp.ToString, lImage, "BI", Nothing, Nothing, Nothing)
                okno.TypApp = eAplikaciaTyp.Menu
                bMDIMain.Okna.Add(lTyp.ToString, okno)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hook for derived classes; the base does nothing with the image.
    ''' </summary>
    Public Overridable Sub PridajObrazokCoDictionary(lImage As System.Drawing.Image)

    End Sub


    ''' <summary>
    ''' metoda uloz do zalozky oblubene XML
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UlozOblubeneDoXML(listStruct As List(Of TreeStruct))

        ' Replaces the whole store in one unit of work: every existing record is deleted, then one
        ' record is written per list item with Pozicia equal to its index, and all of it is
        ' committed together. An empty list therefore leaves the store empty.
        Using XmlDataLayer = GetXmlDataLayer()
            Using SunSession As New DevExpress.Xpo.UnitOfWork(XmlDataLayer)
                Dim collection = New DevExpress.Xpo.XPCollection(Of tOblubeneMdiMenu)(SunSession)
                ' The old rows are deleted before the new ones are written, so every Pozicia value
                ' in the store comes from this save.
                SunSession.Delete(collection)

                Dim poradie As Integer = 0
                For Each lStruct In listStruct
                    Dim rec As New tOblubeneMdiMenu(SunSession)
                    rec.Key = lStruct.Key
                    ' Text longer than the column allows is cut to the maximum size; for example,
                    ' with a limit of 100, a caption of 120 characters stores its first 100.
                    rec.Caption = Strings.Left(lStruct.Caption, oAplikaciaData.GetMaxPropertySize(rec.GetType, NameOf(rec.Caption), False))
                    rec.textNadpis = Strings.Left(lStruct.textNadpis, oAplikaciaData.GetMaxPropertySize(rec.GetType, NameOf(rec.textNadpis), False))
                    rec.Pozicia = poradie
                    rec.rozlozenie = lStruct.rozlozenie
                    rec.OidZdroj = lStruct.OidZdroj
                    rec.Typ = lStruct.Typ
                    rec.TypApp = lStruct.TypApp
                    rec.PovodnyNadpis = Strings.Left(lStruct.PovodnyNadpis, oAplikaciaData.GetMaxPropertySize(rec.GetType, NameOf(rec.PovodnyNadpis), False))

                    poradie += 1
                Next
                SunSession.CommitChanges()
            End Using
        End Using

        ' Only the list reference is kept, so later changes to the caller's list are seen by
        ' jeVFavorites.
        listStructFavorites = listStruct

    End Sub

    ''' <summary>
    ''' Every button built by BarToolFavoritSet carries a TreeStruct in Tag; entries whose Key is
    ''' Nothing are ignored.
    ''' </summary>
    Private Sub barManager_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim lStruct As TreeStruct = DirectCast(e.Item.Tag, TreeStruct)
        If Not IsNothing(lStruct.Key) Then
            oMdiOkno.ClickSpustFavMenu(lStruct)
        End If
    End Sub


    ''' <summary>
    ''' Both click handlers are removed because either builder may have attached one to the shared
    ''' manager; the manager reference itself is not cleared.
    ''' </summary>
    Public Overridable Sub disposuj()
        If Me.oMdiOkno.BarToolCrmVarManager IsNot Nothing Then
            RemoveHandler Me.oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ItemClick
            RemoveHandler Me.oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ManToolItemClick
            Me.oMdiOkno.BarToolCrmVarManager.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Commits the user-settings session first, so changed flags such as SkrytIneOkremOblubenych
    ''' are stored before the navigation for MenuAke is rebuilt.
    ''' </summary>
    Public Sub ObnovMenu()
        CType(oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.Session, UnitOfWorkSun).CommitChanges()
        oMdiOkno.Navigacia(MenuAke)
    End Sub
    ''' <summary>
    ''' Adds nothing for an entry with an empty Key. The integer tags set here are the action codes
    ''' StromOblubeneMenuHandler switches on when it is passed as lZbalTreeEventHandler. The
    ''' favourites root gets bar options, a favourite gets edit and move items, and other
    ''' window-like entries get an inline button editor. Every entry then gets the collapse and
    ''' expand items.
    ''' </summary>
    Public Sub UkazMenu(lStruct As TreeStruct, Menu As DXPopupMenu, maMenuFavDeti As Boolean, maVolbaDeti As Boolean, lZbalTreeEventHandler As EventHandler, lCaption As String)

        If Not String.IsNullOrEmpty(lStruct.Key) Then

            Dim pomenu As DXMenuItem = Nothing

            If lStruct.Name = "BarFavorits" Then
                ' Tag 3 removes all favourites, so it is offered only when the root has children.
                If maMenuFavDeti = True Then
                    pomenu = New DXMenuItem(My.Resources.Odobrať_všetko_z_obľúbených, lZbalTreeEventHandler)
                    pomenu.Tag = 3
                    pomenu.Image = My.Resources.delete_16x16
                    Menu.Items.Add(pomenu)
                End If

                Dim poNav As String = ""
                ' The caption follows the current setting so that this one item works as a toggle;
                ' case 31 flips the flag.
                If oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then
                    poNav = My.Resources.Zobraziť_menu_aplikácie
                Else
                    poNav = My.Resources.Skryť_menu_aplikácie
                End If

                pomenu = New DXMenuItem(poNav, lZbalTreeEventHandler)
                pomenu.Tag = 31
                pomenu.Image = My.Resources.TreeView
                Menu.Items.Add(pomenu)

                ' Likewise a toggle, for the navigation bar flag that case 11 flips.
                If oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista Then
                    poNav = My.Resources.Skryť_navigačnú_lištu_obľúbené
                Else
                    poNav = My.Resources.Zobraziť_navigačnú_lištu_obľúb
                End If
                pomenu = New DXMenuItem(poNav, lZbalTreeEventHandler)
                pomenu.Tag = 11
                pomenu.Image = My.Resources.Action_Grant
                Menu.Items.Add(pomenu)

            Else
                If lStruct.Favorit Then
                    pomenu = New DXMenuItem(My.Resources.Odobrať_z_obľúbených, lZbalTreeEventHandler)
                    pomenu.Tag = 2
                    pomenu.Image = My.Resources.delete_16x16
                    Menu.Items.Add(pomenu)

                    pomenu = New DXMenuItem(My.Resources.Premenovať0, lZbalTreeEventHandler)
                    pomenu.Tag = 20
                    pomenu.Image = My.Resources.document_note
                    pomenu.BeginGroup = True
                    Menu.Items.Add(pomenu)

                    ' The restore item (tag 19) appears only when the stored original title
                    ' differs from the caption now shown.
                    If Not lStruct.PovodnyNadpis = lCaption Then
                        pomenu = New DXMenuItem(My.Resources.Obnoviť_pôvodný_názov, lZbalTreeEventHandler)
                        pomenu.Tag = 19
                        pomenu.Image = My.Resources.document_note
                        Menu.Items.Add(pomenu)
                    End If

                    pomenu = New DXMenuItem(My.Resources.Presunúť_hore, lZbalTreeEventHandler)
                    pomenu.Tag = 21
                    pomenu.Image = My.Resources.up
                    pomenu.BeginGroup = True
                    Menu.Items.Add(pomenu)

                    pomenu = New DXMenuItem(My.Resources.Presunúť_dole, lZbalTreeEventHandler)
                    pomenu.Tag = 22
                    pomenu.Image = My.Resources.down
                    Menu.Items.Add(pomenu)

                    pomenu = New DXMenuItem(My.Resources.Presunúť_na_začiatok, lZbalTreeEventHandler)
                    pomenu.Tag = 23
                    pomenu.Image = My.Resources.up
                    Menu.Items.Add(pomenu)

                    pomenu = New DXMenuItem(My.Resources.Presunúť_na_koniec, lZbalTreeEventHandler)
                    pomenu.Tag = 24
                    pomenu.Image = My.Resources.down
                    Menu.Items.Add(pomenu)

                    DajZoznamRozlozeni(lStruct, Menu, lZbalTreeEventHandler)

                ElseIf (lStruct.Typ = etypStruct.sVolba And maVolbaDeti) Or lStruct.Typ = etypStruct.sAllFormV Or lStruct.Typ = etypStruct.sZoznam Or lStruct.Typ = etypStruct.sTypDokladu Or lStruct.Typ = etypStruct.sFormV Or lStruct.Typ = etypStruct.sOkno Or lStruct.Typ = etypStruct.sGrafReportBO Then
                    Dim okno = bMDIMain.Okna(lStruct.Key)
                    If okno Is Nothing Then pomenu.Image = okno.FormImage

                    ' The editor shows the caption on its first button and a favourite toggle on
                    ' its second; clicks go to ButtonEdit1_ButtonClick.
                    Dim ButtonEdit1 = DajRepozistory(lStruct.Caption, lStruct)
                    Dim pomEdit As New DXEditMenuItem("", ButtonEdit1, lZbalTreeEventHandler, okno.FormImage, okno.FormImage, 150, 20)
                    pomenu = pomEdit
                    Menu.Items.Add(pomenu)


                    DajZoznamRozlozeni(lStruct, Menu, lZbalTreeEventHandler)

                ElseIf lStruct.Typ = etypStruct.sZoznam Then
                    DajZoznamRozlozeni(lStruct, Menu, lZbalTreeEventHandler)
                End If

            End If


            ' The collapse (25) and expand (26) items are appended for every entry with a
            ' non-empty Key, after a group separator.
            pomenu = New DXMenuItem(My.Resources.Zbaliť_všetky_položky, lZbalTreeEventHandler)
            pomenu.BeginGroup = True
            pomenu.Tag = 25
            pomenu.Image = My.Resources.collapse
            Menu.Items.Add(pomenu)

            pomenu = New DXMenuItem(My.Resources.Rozbaliť_všetky_položky, lZbalTreeEventHandler)
            pomenu.Tag = 26
            pomenu.Image = My.Resources.uncollapse
            Menu.Items.Add(pomenu)

        End If

    End Sub


    ''' <summary>
    ''' The Tag comes from DajRepozistory. Button index 1, the star, toggles favourite membership
    ''' through jeVFavorites, while any other button opens the entry through spustZvonkaokno. The
    ''' popup is hidden first in both branches.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Dim ItemTag = CType(sender, ButtonEdit).Properties.Tag
        If ItemTag IsNot Nothing Then
            If TypeOf ItemTag Is TreeStruct Then
                If e.Button.Index = 1 Then
                    BPopupMenuHL?.HidePopup()
                    If jeVFavorites(CType(ItemTag, TreeStruct)) Then
                        RemoveFromFavorites(CType(ItemTag, TreeStruct))
                    Else
                        AddFavorites(CType(ItemTag, TreeStruct), False, True)
                    End If

                Else

                    BPopupMenuHL?.HidePopup()
                    oMdiOkno.spustZvonkaokno(CType(ItemTag, TreeStruct))


                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The text editor is hidden, so only the two buttons show: button 0 with the caption, tooltip
    ''' and left alignment, and an added button 1 whose image and tooltip reflect favourite
    ''' membership at the time the item is built.
    ''' </summary>
    Private Function DajRepozistory(text As String, lStruct As TreeStruct) As RepositoryItemButtonEdit
        'nastav repozistory
        Dim ButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()

        ButtonEdit1.TextEditStyle = TextEditStyles.HideTextEditor
        ButtonEdit1.Tag = lStruct
        ButtonEdit1.BorderStyle = BorderStyles.NoBorder


        ButtonEdit1.Buttons(0).Caption = text
        ButtonEdit1.Buttons(0).ToolTip = lStruct.TooltipText
        ButtonEdit1.Buttons(0).Appearance.TextOptions.HAlignment = HorzAlignment.Near
        ButtonEdit1.Buttons(0).AppearanceHovered.TextOptions.HAlignment = HorzAlignment.Near
        ButtonEdit1.Buttons(0).Kind = ButtonPredefines.Glyph
        ButtonEdit1.Buttons.Add(New EditorButton())

        ButtonEdit1.Buttons(1).Kind = ButtonPredefines.Glyph

        If jeVFavorites(lStruct) Then
            ButtonEdit1.Buttons(1).ImageOptions.Image = My.Resources.favorite
            ButtonEdit1.Buttons(1).ToolTip = My.Resources.Odobrať_z_obľúbených
        Else
            ButtonEdit1.Buttons(1).ImageOptions.Image = My.Resources.FavoritesBlank
            ButtonEdit1.Buttons(1).ToolTip = My.Resources.Pridať_do_obľúbených
        End If
        ' Each repository item gets its own handler subscription, and the struct it acts on is
        ' read from its Tag.
        AddHandler ButtonEdit1.ButtonClick, AddressOf ButtonEdit1_ButtonClick

        Return ButtonEdit1
    End Function
    ''' <summary>
    ''' A match needs both Key and Caption to be equal, so the same window saved under a different
    ''' caption does not count.
    ''' </summary>
    Public Function jeVFavorites(ByVal lStruct As TreeStruct) As Boolean
        Dim vysledok As Boolean = False
        If listStructFavorites IsNot Nothing Then
            Dim struk As TreeStruct = listStructFavorites.FirstOrDefault(Function(x) x.Key = lStruct.Key And x.Caption = lStruct.Caption)
            ' FirstOrDefault on a list of structures returns a default structure, not Nothing,
            ' when nothing matches, so the fields are compared again to tell a real match apart.
            If struk.Key = lStruct.Key And struk.Caption = lStruct.Caption Then vysledok = True
        End If
        Return vysledok
    End Function
    ''' <summary>
    ''' Adds the saved layouts of the entry's window: files under the personal layout folder, and
    ''' files under the shared folder where the login name is replaced by "(All)". Only files whose
    ''' path contains "upanel" in any case count. Each section starts with a header item tagged 1.
    ''' Unknown keys, Nothing windows and windows without a form type add nothing.
    ''' </summary>
    Private Sub DajZoznamRozlozeni(ByVal lpomStruct As TreeStruct, ByVal menu As DXPopupMenu, ByVal lZbalTreeEventHandler As EventHandler)

        Dim lStruct As New TreeStruct
        Dim pomStruct2 As New TreeStruct2
        If Not bMDIMain.Okna.ContainsKey(lpomStruct.Key) Then Exit Sub
        Dim okno = bMDIMain.Okna(lpomStruct.Key)
        If okno Is Nothing Then Exit Sub
        If okno.FormType Is Nothing Then Exit Sub

        Dim lcesta As String = Replace(oMdiOkno.LayNew.Cesta, oMdiOkno.LayNew.Formular.Name, okno.FormType.Name)
        Dim lcesta2 As String
        ' When the group shares its settings, the group's login name is replaced instead of the
        ' user's.
        If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina.SpolocneNastavenia Then
            lcesta2 = Replace(lcesta, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Skupina, tUzivatelBase).LoginMeno, "(All)")
        Else
            lcesta2 = Replace(lcesta, CType(oAplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno, "(All)")
        End If

        Dim pomenu As DXMenuItem = Nothing
        Dim ButtonEdit1 As RepositoryItemButtonEdit

        If My.Computer.FileSystem.DirectoryExists(lcesta) Then

            Dim listSubor = FastDirectoryEnumerator.GetFiles(lcesta)

            If listSubor.Count > 0 Then
                pomenu = New DXMenuHeaderItem
                pomenu.Caption = My.Resources.Vlastné_pohľady
                pomenu.Tag = 1
                pomenu.BeginGroup = True
                pomenu.Image = okno.FormImage
                pomenu.Appearance.Image = okno.FormImage
                menu.Items.Add(pomenu)
                For Each Subor As String In listSubor
                    If Subor.ToLower.Contains("upanel") Then

                        Dim nazov As String = My.Computer.FileSystem.GetName(Subor)
                        ' The layout name is the file name up to its first dot; for example,
                        ' "Sales.upanel.xml" gives "Sales".
                        nazov = nazov.Substring(0, nazov.IndexOf("."))

                        ' One lStruct is reused across files; because it is a structure, each
                        ' DajRepozistory call and each Tag assignment gets a copy of its current
                        ' values.
                        lStruct.Caption = nazov
                        lStruct.Typ = etypStruct.sFormV
                        lStruct.rozlozenie = nazov

                        lStruct.GroupName = okno.FormType.Name
                        lStruct.GroupCaption = okno.FormCaption

                        lStruct.Key = lpomStruct.Key
                        lStruct.IconIndex = lpomStruct.IconIndex
                        lStruct.TypApp = oAplikaciaWin.ROT.Aplikacia
                        lStruct.TooltipText = String.Format(My.Resources.Otvorí_vlastný_pohľad_0_formul, nazov, okno.FormCaption)
                        ButtonEdit1 = DajRepozistory(nazov, lStruct)

                        Dim pomEdit As New DXEditMenuItem("", ButtonEdit1, lZbalTreeEventHandler, Nothing, Nothing, 150, 20)


                        pomenu = pomEdit
                        pomenu.Image = My.Resources.NavBarImgSmall
                        ' A TreeStruct tag makes StromOblubeneMenuHandler open this layout through
                        ' sputsiRozlozenie.
                        pomenu.Tag = lStruct
                        menu.Items.Add(pomenu)

                    End If
                Next
            End If
        End If

        If My.Computer.FileSystem.DirectoryExists(lcesta2) Then
            Dim listSubor = FastDirectoryEnumerator.GetFiles(lcesta2)

            If listSubor.Count > 0 Then
                pomenu = New DXMenuHeaderItem
                pomenu.Caption = My.Resources.Spoločné_pohľady
                pomenu.Tag = 1
                pomenu.BeginGroup = True
                pomenu.Image = okno.FormImage
                menu.Items.Add(pomenu)

                Dim lprvy As Boolean = False

                For Each Subor As String In listSubor
                    If Subor.ToLower.Contains("upanel") Then
                        Dim nazov As String = My.Computer.FileSystem.GetName(Subor)
                        nazov = nazov.Substring(0, nazov.IndexOf("."))

                        ' The shared suffix keeps a shared layout's caption different from a
                        ' personal layout with the same name, so jeVFavorites, which compares Key
                        ' and Caption, tells them apart.
                        lStruct.Caption = nazov & My.Resources._Spoločné
                        lStruct.Typ = etypStruct.sAllFormV
                        lStruct.rozlozenie = nazov
                        lStruct.GroupName = okno.FormType.Name
                        lStruct.GroupCaption = okno.FormCaption

                        lStruct.Key = lpomStruct.Key
                        lStruct.TypApp = oAplikaciaWin.ROT.Aplikacia
                        lStruct.IconIndex = lpomStruct.IconIndex
                        lStruct.TooltipText = String.Format(My.Resources.Otvorí_spoločný_pohľad_0_formu, nazov, okno.FormCaption)
                        ButtonEdit1 = DajRepozistory(nazov, lStruct)

                        Dim pomEdit As New DXEditMenuItem("", ButtonEdit1, lZbalTreeEventHandler, Nothing, Nothing, 150, 20)

                        pomenu = pomEdit
                        pomenu.Image = My.Resources.NavBarImgSmall
                        pomenu.Tag = lStruct
                        menu.Items.Add(pomenu)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the chosen entry or layout through the main window, but only when it has a Key.
    ''' </summary>
    Private Sub sputsiRozlozenie(lLinkClick As TreeStruct)


        If Not IsNothing(lLinkClick.Key) Then
            oMdiOkno.ClickSpustFavMenu(lLinkClick)
        End If


    End Sub
    ''' <summary>
    ''' The tag type chooses the action: a TreeStruct opens a layout, a TreeStruct2 adds its wrapped
    ''' struct to favourites, and any other tag is cast to an integer action code applied to the
    ''' struct from dajTreeStruct. In the base class that struct is a default structure.
    ''' </summary>
    Public Sub StromOblubeneMenuHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim zvolene = CType(sender, DXMenuItem)
        If zvolene.Tag IsNot Nothing Then
            If TypeOf zvolene.Tag Is TreeStruct Then
                sputsiRozlozenie(CType(zvolene.Tag, TreeStruct))
            ElseIf TypeOf zvolene.Tag Is TreeStruct2 Then
                AddFavorites(CType(zvolene.Tag, TreeStruct2).struc, False)
            Else
                Dim tag As Integer = CType(zvolene.Tag, Integer)
                Dim lStruct As TreeStruct = dajTreeStruct()
                Select Case tag
                    Case 1
                        AddFavorites(lStruct, False)
                    Case 11

                        ' Case 11 flips the bar flag and rebuilds the toolbar. The bar is shown
                        ' only when the flag is on and links exist, and the settings session is
                        ' then committed.
                        oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista = Not oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista
                        BarToolFavoritSet()

                        If oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista And oMdiOkno.barToolMain.ItemLinks.Count > 0 Then
                            oMdiOkno.barToolMain.Visible = oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista
                        Else : oMdiOkno.barToolMain.Visible = False
                        End If

                        CType(oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.Session, UnitOfWorkSun).CommitChanges()

                    Case 2
                        ' OdstranPolozku returns the number of favourites left. When none remain
                        ' while the favourites-only view is on, that view is switched off and the
                        ' menu rebuilt, so the navigation is not limited to an empty list.
                        Dim pocet = OdstranPolozku()
                        UlozOblubeneStrom()
                        If oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then
                            If pocet = 0 Then
                                oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych = False
                                ObnovMenu()
                            End If
                        End If

                    Case 20
                        RiesMenuPolozku(tag, lStruct)
                    Case 19, 21, 22, 23, 24, 25, 26
                        RiesMenuPolozku(tag, lStruct)
                    ' Removing all favourites always leaves none, so the favourites-only view is
                    ' lifted without a count check.
                    Case 3
                        RiesMenuPolozku(tag, lStruct)
                        UlozOblubeneStrom()
                        If oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then
                            oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych = False
                            ObnovMenu()
                        End If

                    Case 31

                        ' Case 31 toggles the favourites-only view and rebuilds the navigation,
                        ' committing the setting.
                        oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych = Not oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych
                        ObnovMenu()

                    ' Codes 12 to 18 are accepted but take no action here.
                    Case 12
                    Case 13
                    Case 14
                    Case 15
                    Case 16
                    Case 17
                    Case 18

                End Select

            End If
        End If

    End Sub

    ''' <summary>
    ''' Renames only the first toolbar link whose item Name equals the Key, using the same caption
    ''' rule as BarToolFavoritSet. It does nothing when no favourites manager exists.
    ''' </summary>
    Public Sub PremenujToolBarItem(lStruct As TreeStruct, nazov As String)
        If oMdiOkno.BarToolCrmVarManager IsNot Nothing Then
            Dim okno = bMDIMain.Okna(lStruct.Key)

            If okno IsNot Nothing Then
                Dim lName As String = lStruct.Key
                Dim pomademkGroup As String = ""

                For Each Link As DevExpress.XtraBars.BarItemLink In oMdiOkno.barToolMain.ItemLinks
                    If Link.Item.Name.Equals(lName) Then
                        If Not nazov.Contains(okno.FormCaption) Then pomademkGroup = String.Format("{0}{1}[{2}]", vbCrLf, okno.FormCaption, lStruct.TypApp.ToString)
                        Link.Item.Caption = nazov & pomademkGroup
                        Exit For
                    End If

                Next
            End If
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Hook for the action codes 3 and 19 to 26; the base does nothing.
    ''' </summary>
    Public Overridable Sub RiesMenuPolozku(cosadeje As Integer, lStruct As TreeStruct)


    End Sub

    ''' <summary>
    ''' text1 fills the input box beforehand, and the caller gets back whatever InputBox returns.
    ''' </summary>
    Public Function DajNazov(ByVal text1 As String) As String
        Dim meno = InputBox(My.Resources.Zadajte_názov, My.Resources.Položka_obľúbené, text1)
        Return meno
    End Function
    ''' <summary>
    ''' Hook that stores the favourites tree; empty in the base.
    ''' </summary>
    Public Overridable Sub UlozOblubeneStrom()

    End Sub
    ''' <summary>
    ''' The base does not remove the entry itself. It saves through UlozOblubeneStrom and lifts the
    ''' favourites-only view when listStructFavorites is empty.
    ''' </summary>
    Public Overridable Sub RemoveFromFavorites(lStruct As TreeStruct)

        UlozOblubeneStrom()
        If oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych Then
            If listStructFavorites.Count = 0 Then
                oAplikaciaData.NastaveniaFw.Uzivatel.SkrytIneOkremOblubenych = False
                ObnovMenu()
            End If
        End If


    End Sub
    ''' <summary>
    ''' Empty in the base, so every add path here (the star button, menu records, tag 1 and
    ''' TreeStruct2 tags) takes effect only through an override.
    ''' </summary>
    Public Overridable Sub AddFavorites(lStruct As TreeStruct, zvonka As Boolean, Optional nemenikonu As Boolean = False)

    End Sub
    ''' <summary>
    ''' The base reports zero remaining, so case 2 then lifts the favourites-only view.
    ''' </summary>
    Public Overridable Function OdstranPolozku() As Integer

        Return 0

    End Function

    ''' <summary>
    ''' Returns Nothing, which for a structure yields a default TreeStruct in the handler.
    ''' </summary>
    Public Overridable Function dajTreeStruct() As TreeStruct
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' metoda vynuluje vsetky polozky tool baru. Zoberie polozky z naviglist Adres a vytvori z nich polozky tool baru
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VytvorToolBarZHlavnehoManu(UlozSkryte As Boolean)

        ' Does nothing while the bar is off. The hidden links are saved before Reset, which
        ' discards the links whose Visible flags hold that state, and are restored after the
        ' rebuild.
        If Not oMdiOkno.AplikaciaData.NastaveniaFw.Uzivatel.NavigLista Then Exit Sub

        ' najskor ulozim parametre ktore by mali byt skryte
        If UlozSkryte Then UlozSkryteBarItems()

        oMdiOkno.barToolMain.Reset()

        ' An existing manager is reused; this builder allows customisation, unlike the favourites
        ' builder.
        If Me.oMdiOkno.BarToolCrmVarManager Is Nothing Then
            oMdiOkno.BarToolCrmVarManager = New DevExpress.XtraBars.BarManager()
            oMdiOkno.BarToolCrmVarManager.AllowCustomization = True
        End If

        Dim lStruct As New TreeStruct
        oMdiOkno.BarToolCrmVarManager.BeginUpdate()


        ' The first pass adds top-level windows with a form type whose NavBar is Nothing or
        ' contains MenuAke. Windows without an item in the main menu, or whose item is never
        ' visible, are skipped.
        For Each item3 In bMDIMain.Okna
            If ((Not IsNothing(item3.Value.NavBar) AndAlso item3.Value.NavBar.ToLower.Contains(MenuAke.ToLower)) Or IsNothing(item3.Value.NavBar)) And item3.Value.ParentGroup Is Nothing And Not item3.Value.FormType Is Nothing Then
                Dim lLink As DevExpress.XtraBars.BarItem = Me.oMdiOkno.dajHlavneMenu.Manager.Items(item3.Key)
                If IsNothing(lLink) Or (Not IsNothing(lLink) AndAlso lLink.Visibility = BarItemVisibility.Never) Then
                    Continue For
                End If

                Dim Sub_items1 As New BarButtonItem(Me.oMdiOkno.BarToolCrmVarManager, If(item3.Value.ParentGroup.IsEmpty, String.Empty, item3.Value.ParentGroup & " - ") & item3.Value.FormCaption)
                lStruct.Key = item3.Key
                lStruct.Name = item3.Value.FormId
                lStruct.Typ = etypStruct.sOkno
                lStruct.TypApp = oMdiOkno.AplikaciaData.ROT.Aplikacia
                Sub_items1.Glyph = item3.Value.FormImage
                Sub_items1.Name = item3.Key

                ' Assigning the structure to Tag stores a copy, so reusing lStruct for the next
                ' window does not change earlier buttons.
                Sub_items1.Tag = lStruct

                oMdiOkno.barToolMain.AddItem(Sub_items1)

            End If

        Next

        Dim lNovaGroupICOn As Boolean

        ' The second pass takes group entries without a form type and adds their child windows,
        ' those whose ParentGroup equals the group's caption. The first child of each group starts
        ' a new visual group.
        For Each item In bMDIMain.Okna
            lNovaGroupICOn = True

            If ((Not IsNothing(item.Value.NavBar) AndAlso item.Value.NavBar.ToLower.Contains(MenuAke.ToLower)) Or IsNothing(item.Value.NavBar)) And item.Value.ParentGroup Is Nothing And item.Value.FormType Is Nothing Then
                For Each item2 In bMDIMain.Okna
                    If item2.Value.ParentGroup = item.Value.FormCaption AndAlso item2.Value.NavBar.ToLower.Contains(MenuAke.ToLower) Then
                        Dim lLink As DevExpress.XtraBars.BarItem = Me.oMdiOkno.dajHlavneMenu.Manager.Items(item2.Key)
                        If lLink Is Nothing OrElse lLink.Visibility = BarItemVisibility.Never Then
                            Continue For
                        End If
                        Dim Sub_items2 As New BarButtonItem(Me.oMdiOkno.BarToolCrmVarManager, If(item2.Value.ParentGroup.IsEmpty, String.Empty, item2.Value.ParentGroup & " - ") & item2.Value.FormCaption)
                        Sub_items2.Glyph = item2.Value.FormImage
                        Sub_items2.Name = item2.Key
                        lStruct.Key = item.Key
                        lStruct.Name = item.Value.FormId
                        lStruct.Typ = etypStruct.sOkno
                        lStruct.TypApp = oMdiOkno.AplikaciaData.ROT.Aplikacia
                        ' AddItem returns the new link, and its BeginGroup is set for the first
                        ' child of the group only.
                        oMdiOkno.barToolMain.AddItem(Sub_items2).BeginGroup = lNovaGroupICOn
                        Sub_items2.Tag = lStruct

                        lNovaGroupICOn = False

                    End If
                Next
            End If

        Next

        ' Removing before adding keeps a rebuilt bar from firing the handler twice per click.
        RemoveHandler oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ManToolItemClick
        AddHandler oMdiOkno.BarToolCrmVarManager.ItemClick, AddressOf barManager_ManToolItemClick

        oMdiOkno.BarToolCrmVarManager.EndUpdate()

        ' nacitaj skryte polozky 
        NacitajSkryteBarItems()

    End Sub

    Private Sub barManager_ManToolItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim lStruct As TreeStruct = DirectCast(e.Item.Tag, TreeStruct)
        If Not IsNothing(lStruct.Key) Then
            oMdiOkno.ClickSpustFavMenu(lStruct)
        End If
    End Sub

    ''' <summary>
    ''' Writes the names of invisible links, each followed by "|", to a per-user, per-MenuAke file;
    ''' for example, hidden A and B give "A|B|".
    ''' </summary>
    Private Sub UlozSkryteBarItems()

        Dim lfileName = Path.Combine(oMdiOkno.LayNew.CestaZDatProstr, String.Concat(oMdiOkno.AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, $"_ToolBar_{MenuAke}.xml"))

        Dim lTextom As String = ""
        For Each Link As BarItemLink In oMdiOkno.barToolMain.ItemLinks
            If Not Link.Visible Then
                lTextom &= Link.Item.Name & "|"
            End If
        Next

        Subory.StrToFile(lTextom, lfileName, False, "")
    End Sub
    Protected Sub NacitajSkryteBarItems()

        Dim lfileName = Path.Combine(oMdiOkno.LayNew.CestaZDatProstr, String.Concat(oMdiOkno.AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, $"_ToolBar_{MenuAke}.xml"))

        If My.Computer.FileSystem.FileExists(lfileName) Then
            Dim lText As String = Subory.FileToStr(lfileName)
            ' The one-character string converts to a single '|' separator. The trailing separator
            ' yields an empty last name, which is skipped like any other name with no matching
            ' item.
            Dim polePoloziek As String() = lText.Split(CType("|", Char()))
            Dim polozka As BarItem

            For Each lpom In polePoloziek

                ' Only the item's first link is hidden, matching the one link each item gets on
                ' this bar.
                polozka = oMdiOkno.BarToolCrmVarManager.Items(lpom)
                If polozka IsNot Nothing Then
                    If polozka.Links.Count > 0 Then
                        polozka.Links(0).Visible = False
                    End If
                End If
            Next

        End If

    End Sub
End Class
