' Extends the DevExpress tab control so that every page is a bXtraTabPage, initialized lazily the
' first time it is shown, reorderable by dragging, and hideable, renameable or resettable through
' a popup menu. The tab layout (order, visibility flags, captions, active index) is packed into
' one string in TabSettings and written or read by SaveRestoreNastavenia, which the owning form
' calls. The state shared between handlers is xPage, the page under the last mouse-down or
' right-click, which drag reordering and renaming act on. Popup items are built in BeforePopup and
' torn down by name in CloseUp, so the two must stay in step.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab.Buttons
Imports ObneDor.Fw.Base

''' <summary>
''' Ovládací prvok čiastkových prehľadov (tabov)
''' </summary>
<ToolboxBitmap(GetType(XtraTabControl))> _
<ToolboxItem(true)> _
Public Class bXtraTabControl
    Inherits XtraTabControl

    ''' <summary>
    ''' Persisted tab layout; its file path is reassigned on every SaveRestoreNastavenia call before
    ''' any save or load.
    ''' </summary>
    Private TabNastavenia As New TabSettings()
    Private Initialized As Boolean = False
    ''' <summary>
    ''' Mouse-down point for drag detection; Point.Empty means the press was not on a page, so no
    ''' drag may start.
    ''' </summary>
    Private p As Point = Point.Empty
    Private xPage As XtraTabPage = Nothing
    ''' <summary>
    ''' Rebuilt on every opening and emptied on close; its Tag ("tab" or "btn") selects whether the
    ''' rename item is included.
    ''' </summary>
    Private WithEvents popupMenuTabs As New bPopupMenu()
    Private BarManager As New bBarManager()
    Private _noRestoreFromStorage As Boolean

#Region " Nastavenia pre Xml súbor "
    Private Class TabSettings
        Inherits Nastavenia

        Public Property AktivnaPage As Integer
        ''' <summary>
        ''' One record per page, "Name;PageVisible;PageVisibleByUser;Text", each ending in "|", e.g.
        ''' "tabA;True;True;Orders|tabB;False;False;Items|".
        ''' </summary>
        Public Property ZoznamPage As String
        Public Overrides Sub Nacitaj()
            MyBase.Nacitaj()
        End Sub
        Public Overrides Sub Uloz()
            MyBase.Uloz()
        End Sub
    End Class
#End Region

#Region " Property "

    ''' <summary>
    ''' Raised by PageInitialize at most once per page, so a form can fill a page's content only
    ''' when it is first needed.
    ''' </summary>
    Public Event PageInit(ByVal page As bXtraTabPage)

    ''' <summary>
    ''' Raised from OnCreateControl, outside design mode, before the pages get their design setup.
    ''' </summary>
    Public Event InitVisibility(ByVal tabControl As bXtraTabControl)

    ''' <summary>
    ''' Vlastnosť, ktorá určuje, či sa pri otvorení obrazovky nastavia pôvodné záložky, alebo sa nastavia z profilu užívateľa
    ''' </summary>
    Public Property NoRestoreFromStorage() As Boolean
        Get
            Return _noRestoreFromStorage
        End Get
        Set(value As Boolean)
            _noRestoreFromStorage = value
        End Set
    End Property

#End Region

#Region " Konštruktor "

    ''' <summary>
    ''' AllowDrop is required for the DragOver reordering; the popup needs BarManager as its
    ''' manager, and the header button that opens it is added only at run time.
    ''' </summary>
    Public Sub New()
        AllowDrop = True
        TabStop = False
        popupMenuTabs.Manager = BarManager
        If Not Systemove.IsDesignMode Then
            CustomHeaderButtons.Add(New CustomHeaderButton() With
                                           {.Kind = CType(8, DevExpress.XtraEditors.Controls.ButtonPredefines),
                                            .ToolTip = My.Resources.Zapnúť_vypnúť_záložky
                                           })      ' Zapnutie, vypnutie záložky
        End If
    End Sub
#End Region

#Region " Inicializácia "
    ''' <summary>
    ''' InitVisibility comes before DesignInicializacia, so handlers can set page visibility before
    ''' the pages are set up.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            RaiseEvent InitVisibility(Me)
        End If
        DesignInicializacia()
    End Sub
    ''' <summary>
    ''' Makes new pages bXtraTabPage, which the loops below rely on when they cast every item of
    ''' TabPages to that type.
    ''' </summary>
    Protected Overrides Function CreateTabCollection() As XtraTabPageCollection
        Return New MyTabPageCollection(Me)
    End Function
#End Region

#Region " Metódy "

    ''' <summary>
    ''' IsInitializing blocks re-entry while PageInit handlers run (for example if they change the
    ''' selection), and PageInitialized makes later calls do nothing; the wait cursor covers only
    ''' the event.
    ''' </summary>
    Public Sub PageInitialize(ByVal page As bXtraTabPage)
        If page Is Nothing Then Exit Sub

        If page.PageInitialized = False And page.IsInitializing = False Then
            Dim lsaveCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            page.IsInitializing = True
            RaiseEvent PageInit(page)
            Cursor.Current = lsaveCursor

            page.PageInitialized = True
            page.isInitializing = False
        End If
    End Sub

    ''' <summary>
    ''' Uloženie alebo načítanie Xml súboru pre zapamätanie nastavenia tabov (aktívny,  viditelnosť)
    ''' </summary>
    ''' <param name="lLayoutAction"></param>
    ''' <param name="xmlSubor"></param>
    Public Sub SaveRestoreNastavenia(ByVal lLayoutAction As LayFormulara.LayoutAction, ByVal xmlSubor As String)
        ' The path must be set first, because the save and load calls below go through
        ' TabNastavenia.
        TabNastavenia.Subor = xmlSubor
        If lLayoutAction = LayFormulara.LayoutAction.Save Then
            UlozTaby()
        Else
            ' With no stored file the first-start defaults apply; in both load branches the active
            ' tab is set afterwards.
            If Not My.Computer.FileSystem.FileExists(TabNastavenia.Subor) Then
                NastavViditelnostTabov()
            Else
                NacitajTaby()
            End If
            NastavAktivnyTab()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ZoznamPage from scratch in the current page order, so the saved order equals the
    ''' on-screen order.
    ''' </summary>
    Private Sub UlozTaby()
        TabNastavenia.ZoznamPage = ""
        For Each lTabPage As bXtraTabPage In TabPages
            TabNastavenia.ZoznamPage &= lTabPage.Name & ";" & lTabPage.PageVisible & ";" & lTabPage.PageVisibleByUser & ";" & lTabPage.Text & "|"
        Next
        TabNastavenia.AktivnaPage = SelectedTabPageIndex
        TabNastavenia.Uloz()
    End Sub

    ''' <summary>
    ''' Clamps a negative stored index to 0 and replaces a hidden page with the first visible one.
    ''' If the selection already has that index, assigning it changes nothing and
    ''' SelectedPageChanged cannot initialize the page, so PageInitialize is called directly. E.g.
    ''' stored 2, selected 2: only the direct call initializes the page.
    ''' </summary>
    Private Sub NastavAktivnyTab()
        If TypeOf (SelectedTabPage) Is bXtraTabPage Then
            If TabNastavenia.AktivnaPage < 0 Then TabNastavenia.AktivnaPage = 0
            If TabPages(TabNastavenia.AktivnaPage).PageVisible = False Then
                TabNastavenia.AktivnaPage = DajPrvuViditelnuPage()
            End If
            If SelectedTabPageIndex = TabNastavenia.AktivnaPage Then
                PageInitialize(SelectedTabPage)
            End If
        End If
        ' Runs outside the type check, so the stored index is applied even when the selected page
        ' is not a bXtraTabPage.
        SelectedTabPageIndex = TabNastavenia.AktivnaPage

    End Sub

    ''' <summary>
    ''' A page starts shown only when both Visibility and PageVisibleOnFirstStart are true; e.g.
    ''' Visibility False and FirstStart True gives a hidden page whose PageVisibleByUser is still
    ''' True.
    ''' </summary>
    Private Sub NastavViditelnostTabov()
        For Each lTabPage As bXtraTabPage In TabPages
            lTabPage.PageVisible = lTabPage.Visibility And lTabPage.PageVisibleOnFirstStart
            lTabPage.PageVisibleByUser = lTabPage.PageVisibleOnFirstStart
        Next
    End Sub

    ''' <summary>
    ''' NoRestoreFromStorage leaves the designer layout untouched; the caller still sets the active
    ''' tab afterwards.
    ''' </summary>
    Private Sub NacitajTaby()
        If _noRestoreFromStorage Then
            Exit Sub
        End If
        TabNastavenia.Nacitaj()
        ' The trailing "|" produces an empty last element, which the IsNullOrEmpty test skips.
        Dim lZoznam() As String = Split(TabNastavenia.ZoznamPage, "|")
        For lIndex As Integer = 0 To lZoznam.Length - 1
            Dim uTab As String = lZoznam(lIndex)
            If Not String.IsNullOrEmpty(uTab) Then
                If TabPages.Count > 0 Then
                    Dim lTabPage() As String = Split(uTab, ";")
                    ' A record without ";" is skipped; a kept record must have at least four
                    ' fields, since indexes 1 to 3 are read.
                    If lTabPage.Length = 1 Then
                        Continue For       ' oprava ošetrenie prázdneho reťazca
                    End If
                    Dim lPageName As String = lTabPage(0).ToString.Trim
                    ' CBool parses the "True"/"False" text that UlozTaby wrote from the Boolean
                    ' values.
                    Dim lPageStartVisible As Boolean = CBool(lTabPage(1).ToString.Trim)
                    Dim lPageUserVisible As Boolean = CBool(lTabPage(2).ToString.Trim)
                    Dim lPage As bXtraTabPage = GetPageByName(lPageName)
                    If lPage IsNot Nothing Then
                        Dim lOriginalName As String = lPage.Text
                        ' Keeps the designer caption before the stored caption replaces it, so
                        ' ItemResetClick can bring it back.
                        lPage.OriginalText = lPage.Text
                        lPage.Text = lTabPage(3).ToString.Trim      ' Skonštruovaný názov tabu
                        ' A page whose Visibility is False stays hidden whatever the stored flags
                        ' say.
                        If lPage.Visibility = False Then
                            lPage.PageVisible = False
                        Else
                            lPage.PageVisible = lPageStartVisible Or lPageUserVisible   ' Musí byť viditeľná page, ktorá sa má zobrazovať automaticky (z programu) a tá čo sa má zobrazovať na základe nastavenia užívateľa
                        End If
                        lPage.PageVisibleByUser = lPageUserVisible
                        ' The record position is the target index, which rebuilds the saved order;
                        ' e.g. "b…|a…|" moves b to 0 and a to 1. Names not found are skipped, but
                        ' lIndex still advances.
                        TabPages.Move(lIndex, lPage)      ' presunie sa na aktuálny index v zozname
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the TabIndex of the first page whose Visible is true, or 0 when none is.
    ''' </summary>
    Private Function DajPrvuViditelnuPage() As Integer
        Dim Index As Integer = 0
        For Each page As bXtraTabPage In TabPages
            If page.Visible Then
                Index = page.TabIndex
                Exit For
            End If
        Next
        Return Index
    End Function

    ''' <summary>
    ''' Linear search returning the first page with that Name, or Nothing.
    ''' </summary>
    Private Function GetPageByName(PageName As String) As XtraTabPage
        For Each page As XtraTabPage In TabPages
            If page.Name = PageName Then
                Return page
            End If
        Next
        Return Nothing
    End Function


#End Region

#Region " Udalosti "

    ''' <summary>
    ''' Udalosť pre aktivácia page a jej inicializácia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub bXtraTabControl_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles Me.SelectedPageChanged
        ' Initializes the page being shown, switches the two pages' images, and refreshes the
        ' hidden page's parent panel grid only when that page asks for it; either page may be
        ' Nothing.
        If Systemove.IsDesignMode Then Exit Sub
        Dim lPageOnShow As bXtraTabPage = e.Page
        Dim lPageOnHide As bXtraTabPage = e.PrevPage
        PageInitialize(lPageOnShow)
        lPageOnShow?.ObrazokOriginalPrepni()
        lPageOnHide?.ObrazokCBPrepni()
        If lPageOnHide IsNot Nothing Then
            If lPageOnHide.RefreshPanelDataOnDeactivate Then
                If lPageOnHide?.Panel?.ParentPanel IsNot Nothing Then
                    lPageOnHide.Panel.ParentPanel.RefreshGrid()
                End If
            End If
        End If
    End Sub

    Private Sub bXtraTabControl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Systemove.IsDesignMode Then Exit Sub
        ' FindForm is resolved when the control first becomes visible, and Initialized keeps this
        ' to a single assignment.
        If Visible And Not Initialized Then
            BarManager.Form = FindForm()
            Initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the global multiline setting (HeaderAutoFill is off either way), then sets up each
    ''' page inside BeginUpdate/EndUpdate so the layout is redone once.
    ''' </summary>
    Private Overloads Sub DesignInicializacia()
        If Systemove.IsDesignMode Then Exit Sub
        If Graficke.MultilineTabs Then
            MultiLine = DefaultBoolean.True
            HeaderAutoFill = DefaultBoolean.False
        Else
            MultiLine = DefaultBoolean.False
            HeaderAutoFill = DefaultBoolean.False
        End If
        BeginUpdate()
        For Each lTabPage As bXtraTabPage In TabPages
            lTabPage.DesignInicializacia()
        Next
        EndUpdate()

    End Sub

    ''' <summary>
    ''' Remembers the page under the press; clearing p when there is none stops MouseMove from
    ''' starting a drag.
    ''' </summary>
    Private Sub xtraTabControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If Systemove.IsDesignMode Then Exit Sub
        p = New Point(e.X, e.Y)
        Dim i As XtraTabHitInfo = CalcHitInfo(p)
        xPage = i.Page
        If (i.Page Is Nothing) Then p = Point.Empty
    End Sub

    Private Sub xtraTabControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Systemove.IsDesignMode Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The drag starts only when the pointer leaves the system drag rectangle; e.g. with
            ' DragSize 4x4, a move from (10,10) to (13,15) starts it, because 5 > 4.
            If p <> Point.Empty AndAlso (Math.Abs(e.X - p.X) > SystemInformation.DragSize.Width OrElse Math.Abs(e.Y - p.Y) > SystemInformation.DragSize.Height) Then
                DoDragDrop(sender, DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The pages move while hovering: drag coordinates are screen-based, so they are converted
    ''' first, and the index comparison decides whether the dragged page goes before or after the
    ''' hovered one.
    ''' </summary>
    Private Sub xtraTabControl1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragOver
        If Systemove.IsDesignMode Then Exit Sub
        Dim i As XtraTabHitInfo = CalcHitInfo(PointToClient(New Point(e.X, e.Y)))
        If Not (i.Page Is Nothing) Then
            If Not (i.Page Is xPage) Then
                If TabPages.IndexOf(i.Page) < TabPages.IndexOf(xPage) Then
                    TabPages.Move(TabPages.IndexOf(i.Page), xPage)
                Else
                    TabPages.Move(TabPages.IndexOf(i.Page) + 1, xPage)
                End If
            End If
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A right-click counts only on a page header; it sets xPage so that rename acts on the clicked
    ''' tab.
    ''' </summary>
    Private Sub bXtraTabControl_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If Systemove.IsDesignMode Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim lMousePosition As Point = MousePosition
            Dim i As XtraTabHitInfo = CalcHitInfo(Me.PointToClient(lMousePosition))
            If i.HitTest = XtraTabHitTest.PageHeader Then
                xPage = i.Page
                popupMenuTabs.Tag = "tab"
                popupMenuTabs.ShowPopup(lMousePosition)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The header button opens the same menu, tagged "btn", so it has no rename item.
    ''' </summary>
    Private Sub xtraTabControl1_CustomHeaderButtonClick(ByVal sender As Object, e As DevExpress.XtraTab.ViewInfo.CustomHeaderButtonEventArgs) Handles MyBase.CustomHeaderButtonClick
        If Systemove.IsDesignMode Then Exit Sub
        Dim lMousePosition As Point = MousePosition
        Dim i As XtraTabHitInfo = CalcHitInfo(PointToClient(lMousePosition))
        popupMenuTabs.Tag = "btn"
        popupMenuTabs.ShowPopup(lMousePosition)
    End Sub

#Region " Popup event "

    Private Sub popupMenuTabs_BeforePopup(sender As Object, e As CancelEventArgs) Handles popupMenuTabs.BeforePopup
        If Systemove.IsDesignMode Then Exit Sub
        InitPopup()
    End Sub

    ''' <summary>
    ''' Items are named "ItemRename", "Item"+page name and "ItemReset"; popupMenuTabs_CloseUp finds
    ''' them by these names, so page names and the Tag must not change while the menu is open.
    ''' </summary>
    Private Sub InitPopup()
        Dim lItem As BarCheckItem
        If popupMenuTabs.Tag = "tab" Then
            Dim ItemRename As New BarButtonItem(BarManager, "ItemRename")
            popupMenuTabs.AddItem(ItemRename)
            ItemRename.Caption = My.Resources.Premenovať_záložku
            ItemRename.Name = "ItemRename"
            AddHandler ItemRename.ItemClick, AddressOf ItemRenameClick
            BarManager.Items.Add(ItemRename)
        End If

        For Each lTab As bXtraTabPage In TabPages
            lItem = New BarCheckItem(BarManager)
            popupMenuTabs.AddItem(lItem)
            lItem.Caption = lTab.Text
            lItem.Name = "Item" & lTab.Name
            ' A page with Visibility False is hidden and disabled in the menu, so the user cannot
            ' show it; Tag carries the page to the handler, and the menu stays open so several
            ' pages can be toggled.
            lItem.Visibility = If(lTab.Visibility, BarItemVisibility.Always, BarItemVisibility.Never)
            lItem.Enabled = lTab.Visibility
            lItem.Checked = lTab.PageVisible
            lItem.Tag = lTab
            lItem.CloseSubMenuOnClick = False
            AddHandler lItem.CheckedChanged, AddressOf ItemTabVisibleChange
            BarManager.Items.Add(lItem)
        Next
        If popupMenuTabs.Tag = "tab" Then
            ' In this code the rename item is added first, so item 1 is the first tab entry and
            ' the separator falls between rename and the tab list.
            BarManager.Items.Item(1).Links(0).BeginGroup = True
        End If
        Dim ItemReset As New BarButtonItem(BarManager, "ItemReset")
        popupMenuTabs.AddItem(ItemReset)
        ItemReset.Caption = My.Resources.Reset_záložiek
        ItemReset.Name = "ItemReset"
        ItemReset.Links(0).BeginGroup = True
        AddHandler ItemReset.ItemClick, AddressOf ItemResetClick
        BarManager.Items.Add(ItemReset)

    End Sub

    ''' <summary>
    ''' The dialog opens with xPage's current caption, and the new caption is applied only when the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub ItemRenameClick(sender As Object, e As ItemClickEventArgs)
        Dim lZmenaTextEdit As New ZmenaTextEdit
        lZmenaTextEdit.layTextEdit.Text = My.Resources.Záložka
        lZmenaTextEdit.Text = My.Resources.Premenovať0
        lZmenaTextEdit.BTextEditVstup.EditValue = xPage.Text
        Dim lDialogResult As DialogResult = lZmenaTextEdit.ShowDialog
        If lDialogResult = DialogResult.OK Then
            xPage.Text = lZmenaTextEdit.BTextEditVstup.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Setting PageVisibleByUser as well as PageVisible makes the next save record the user's
    ''' choice.
    ''' </summary>
    Private Sub ItemTabVisibleChange(ByVal sender As Object, e As ItemClickEventArgs)
        BeginUpdate()
        CType(e.Item.Tag, bXtraTabPage).PageVisible = CType(sender, BarCheckItem).Checked
        CType(e.Item.Tag, bXtraTabPage).PageVisibleByUser = CType(sender, BarCheckItem).Checked
        EndUpdate()
    End Sub

    ''' <summary>
    ''' Restores the default visibility, marks every page as user-visible, and restores the caption
    ''' kept by NacitajTaby unless OriginalText.IsEmpty reports it empty.
    ''' </summary>
    Private Sub ItemResetClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs)
        For Each lTabPage As bXtraTabPage In TabPages
            BeginUpdate()
            lTabPage.PageVisible = lTabPage.Visibility
            lTabPage.PageVisibleByUser = True
            lTabPage.Text = If(lTabPage.OriginalText.IsEmpty, lTabPage.Text, lTabPage.OriginalText)
            EndUpdate()
        Next
    End Sub

    ''' <summary>
    ''' Must mirror InitPopup; the Tag still holds the value used when the menu was built, so the
    ''' rename item is removed only if it was added.
    ''' </summary>
    Private Sub popupMenuTabs_CloseUp(sender As Object, e As EventArgs) Handles popupMenuTabs.CloseUp
        Dim lItem As BarCheckItem
        For Each lTab As bXtraTabPage In TabPages
            lItem = BarManager.Items("Item" & lTab.Name)
            RemoveHandler lItem.CheckedChanged, AddressOf ItemTabVisibleChange
            BarManager.Items.Remove(lItem)
            lItem.Dispose()
        Next
        If popupMenuTabs.Tag = "tab" Then
            Dim ItemRename As BarButtonItem = BarManager.Items("ItemRename")
            RemoveHandler ItemRename.ItemClick, AddressOf ItemRenameClick
            BarManager.Items.Remove(ItemRename)
        End If
        Dim ItemReset As BarButtonItem = BarManager.Items("ItemReset")
        RemoveHandler ItemReset.ItemClick, AddressOf ItemResetClick
        BarManager.Items.Remove(ItemReset)
        ItemReset.Dispose()
    End Sub

    Public Sub AktivujNasledujucuPage()
        AktivujPage(SelectedTabPage, 1)
    End Sub

    Public Sub AktivujPredchadzajucuPage()
        AktivujPage(SelectedTabPage, -1)
    End Sub

    ''' <summary>
    ''' Moves by pIndex and recurses past hidden pages without wrapping; e.g. current 1, page 2
    ''' hidden, step +1 selects 3, and if all pages up to the end are hidden nothing changes. The
    ''' first child control gets focus.
    ''' </summary>
    Private Sub AktivujPage(pAktualnaPage As XtraTabPage, pIndex As Integer)
        If TabPages.Count = 0 Then
            Exit Sub
        End If
        If pAktualnaPage Is Nothing Then Exit Sub
        Dim PageIndex As Integer = TabPages.IndexOf(pAktualnaPage)
        PageIndex += pIndex
        If (PageIndex < 0) Or (PageIndex > TabPages.Count - 1) Then Exit Sub
        Dim lPage As XtraTabPage = TabPages(PageIndex)
        If Not lPage.PageVisible Then
            AktivujPage(lPage, pIndex)
        Else
            SelectedTabPage = lPage
            If lPage.Controls.Count > 0 Then
                lPage.Controls(0).Select()
                lPage.Controls(0).Focus()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Releases the popup menu and bar manager created by this control and clears the references
    ''' held in its fields.
    ''' </summary>
    Private Sub bXtraTabControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        TabNastavenia = Nothing
        p = Nothing
        xPage?.Dispose()
        popupMenuTabs?.Dispose()
        BarManager?.Dispose()
        xPage = Nothing
        If popupMenuTabs IsNot Nothing Then
            popupMenuTabs.Manager = Nothing
        End If
        popupMenuTabs = Nothing
        BarManager = Nothing
    End Sub

#End Region


End Class
