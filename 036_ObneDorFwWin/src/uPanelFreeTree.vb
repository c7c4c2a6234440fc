' A WinForms user control built around DevExpress tree lists, with a toolbar for closing the host
' form, print preview, a find panel and collapse/expand menu actions, plus a helper that opens a
' stored attachment. On load it takes the application objects from the parent bXtraForm and,
' unless it is a child panel or views are suppressed, creates a SpravcaRozlozeniPohlad layout
' manager bound to a lookup bar item; when the control is disposed, that manager saves its current
' XML file. The public fields HlavnyTreeList, odkazTreeList1 and HitInfol are assigned by outside
' code and must be set before printing, searching or the collapse/expand menu run.
Imports System.IO
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Menu
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPrinting

Public Class uPanelFreeTree
    Implements IPanelRozlozenia

    ''' <summary>
    ''' When True, Load skips creating the layout manager, so CloseAndSave later has nothing to
    ''' save.
    ''' </summary>
    Public NechcemNacitavatPohlady As Boolean = False
#Region "Properties"
    Public SpravcaRozlozeni As SpravcaRozlozeniPohlad

    ''' <summary>
    ''' Declared as Nastavenia but filled with an OdkladaciObjektPohlad in the constructor;
    ''' SaveControls and RestoreControls point its Subor at a file and call Uloz or Nacitaj.
    ''' </summary>
    Protected WithEvents PomObj As Nastavenia
    Public Property JeChildpanel As Boolean = False

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    Public Property oAplikaciaData As AplikaciaData

    Public Property oAplikaciaWin As AplikaciaWin

    Public LayoutNacitany As Boolean

    'obrazovka pre zobrazenie dokumentu
    Private luPanelFile As uPanelGridFile
#End Region


    'objekt transakcie pre spravu dokumentov
    Private uowprepriolohy As UnitOfWorkSun
    ''' <summary>
    ''' The panel and its unit of work are created on the first call only and reused afterwards. The
    ''' unit of work's concrete type comes from SpolocneAppData.TypUow and is built through
    ''' Activator with AplikaciaData as its single constructor argument. The attachment is loaded by
    ''' its Guid key into a new one-item collection that is handed to the panel.
    ''' </summary>
    Public Sub OtvorPrilohu(lNajdenyObjekt As Guid)

        If (luPanelFile Is Nothing) Then
            luPanelFile = New uPanelGridFile()
            uowprepriolohy = CType(Activator.CreateInstance(oAplikaciaWin.AplikaciaData.SpolocneAppData.TypUow,
                                                                {oAplikaciaWin.AplikaciaData}), UnitOfWorkSun)

        End If

        Dim xpcollection As New XPCollectionSun(uowprepriolohy, GetType(tPrilohaBase), False)
        Dim xp As tPrilohaBase = uowprepriolohy.GetObjectByKey(Of tPrilohaBase)(lNajdenyObjekt)
        xpcollection.Add(xp)

        'inicializujeme pozadovanu obrazovku
        luPanelFile.InitAsParent(xpcollection, Nothing, oAplikaciaWin, False, False, Nothing)
        luPanelFile.op.jp(False)
    End Sub

    Public ReadOnly Property lpanelName As String
        Get
            Return Name
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property lparenform As Form
        Get
            Return ParentForm
        End Get
    End Property

    Public Overridable ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return BBarManager1
        End Get
    End Property

    ''' <summary>
    ''' Closes the hosting form unless NieParentForm is set.
    ''' </summary>
    Private Sub BarButtonItemKoniec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKoniec.ItemClick
        If Not NieParentForm Then
            Me.ParentForm.Close()
        End If

    End Sub

    Public NieParentForm As Boolean = False
    ''' <summary>
    ''' Holds the node that ZbalTree last collapsed or expanded in the "current" cases.
    ''' </summary>
    Public akutalnyNodes As TreeListNode
    ''' <summary>
    ''' Must be filled by the caller, typically from the click position, before ZbalTree handles Tag
    ''' 1 or 3.
    ''' </summary>
    Public HitInfol As TreeListHitInfo = Nothing
    Public odkazTreeList1 As TreeList
    Public ktoBolFocused As XPObjectObneDor = Nothing
    ''' <summary>
    ''' Tree used by printing and the find panel; ZbalTree works on odkazTreeList1 instead.
    ''' </summary>
    Public HlavnyTreeList As TreeList
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        PomObj = New OdkladaciObjektPohlad()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Adds four items to the menu, all wired to the same handler, with Tag values 1 to 4 that
    ''' ZbalTree uses to pick the action: collapse current, collapse all, expand current, expand
    ''' all. BeginGroup puts separators before items 1 and 3.
    ''' </summary>
    Public Shared Sub ZobrazPopupMenuPreTree(lNewDXMenuItem As DXMenuItem, menu As TreeListMenu, lZbalTreeEventHandler As EventHandler)
        lNewDXMenuItem = (New DXMenuItem(My.Resources.Zbaliť_aktuálne, lZbalTreeEventHandler))
        lNewDXMenuItem.BeginGroup = True
        lNewDXMenuItem.Tag = 1
        CType(menu, DXSubMenuItem).Items.Add(lNewDXMenuItem)

        lNewDXMenuItem = (New DXMenuItem(My.Resources.Zbaliť_všetko, lZbalTreeEventHandler))
        lNewDXMenuItem.Tag = 2
        CType(menu, DXSubMenuItem).Items.Add(lNewDXMenuItem)

        lNewDXMenuItem = (New DXMenuItem(My.Resources.Rozbaliť_aktuálne, lZbalTreeEventHandler))
        lNewDXMenuItem.BeginGroup = True
        lNewDXMenuItem.Tag = 3
        CType(menu, DXSubMenuItem).Items.Add(lNewDXMenuItem)

        lNewDXMenuItem = (New DXMenuItem(My.Resources.Rozbaliť_všetko, lZbalTreeEventHandler))
        lNewDXMenuItem.Tag = 4
        CType(menu, DXSubMenuItem).Items.Add(lNewDXMenuItem)
    End Sub

    ''' <summary>
    ''' Dispatches on the menu item's Tag; an item without a Tag does nothing. The whole-tree cases
    ''' 2 and 4 then re-expand and focus the first root node, so odkazTreeList1 must contain at
    ''' least one root node.
    ''' </summary>
    Public Overridable Sub ZbalTree(sender As Object, e As EventArgs)

        Dim lDxMenuItem As DXMenuItem = CType(sender, DXMenuItem)
        If lDxMenuItem.Tag IsNot Nothing Then
            Select Case CInt(lDxMenuItem.Tag)
                Case 2
                    odkazTreeList1.CollapseAll()
                    odkazTreeList1.Nodes(0).Expanded = True
                    odkazTreeList1.FocusedNode = odkazTreeList1.Nodes(0)
                Case 4
                    odkazTreeList1.ExpandAll()
                    odkazTreeList1.Nodes(0).Expanded = True
                    odkazTreeList1.FocusedNode = odkazTreeList1.Nodes(0)
                ' On a node with children, only that node collapses. On a leaf, the parent
                ' collapses instead and the first root is re-expanded so the top level stays
                ' visible.
                Case 1
                    With HitInfol
                        If .Node IsNot Nothing Then
                            If .Node.HasChildren Then
                                .Node.Expanded = False
                                akutalnyNodes = .Node
                            Else
                                .Node.ParentNode.Expanded = False
                                akutalnyNodes = .Node.ParentNode
                                odkazTreeList1.Nodes(0).Expanded = True
                            End If
                        End If
                    End With
                ' Only nodes with children are expanded; clicking a leaf leaves the tree
                ' unchanged.
                Case 3
                    With HitInfol
                        If .Node IsNot Nothing Then
                            If .Node.HasChildren Then
                                .Node.Expanded = True
                                akutalnyNodes = .Node
                            End If
                        End If

                    End With
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Moves focus to rootNode1 when its Guid equals the one remembered as focused, so a caller
    ''' walking the nodes can restore the earlier focus.
    ''' </summary>
    Public Sub zistiStaryFocusedNodu(itemXpObjct As Guid, rootNode1 As TreeListNode,
                                     lKtoBolFocused As Guid, lOdkazTreeList1 As TreeList)

        If lKtoBolFocused.Equals(itemXpObjct) Then
            lOdkazTreeList1.FocusedNode = rootNode1
            itemXpObjct = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Object overload: both objects must be non-null, and they are matched by comparing their Oid
    ''' after casting to XPObjectBase.
    ''' </summary>
    Public Sub zistiStaryFocusedNodu(itemXpObjct As XPObjectObneDor, rootNode1 As TreeListNode, lKtoBolFocused As XPObjectObneDor, lOdkazTreeList1 As TreeList)

        If lKtoBolFocused IsNot Nothing And itemXpObjct IsNot Nothing Then
            If CType(lKtoBolFocused, XPObjectBase).Oid.Equals(CType(itemXpObjct, XPObjectBase).Oid) Then
                lOdkazTreeList1.FocusedNode = rootNode1
                itemXpObjct = Nothing
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads ObrazokAktivity through late binding, so any object exposing that member is accepted.
    ''' The bytes are copied into a MemoryStream and rewound to position 0 before decoding. The
    ''' stream is left open, because Image.FromStream needs it for the image's lifetime. A null
    ''' argument or null bytes yield the None_clip resource.
    ''' </summary>
    Public Function dajObrazokTypuAktivity(ltyp As Object) As Image
        Dim typAct As Object = ltyp
        If Not (typAct Is Nothing) Then

            If typAct.ObrazokAktivity IsNot Nothing Then
                Dim x As Byte() = CType(typAct.ObrazokAktivity, Byte())
                Dim inArr As Byte() = x
                Dim ms As New MemoryStream()
                ms.Write(inArr, 0, inArr.Length)
                ms.Position = 0
                Dim lImage As Image = Image.FromStream(ms)
                Return lImage
            End If
        End If
        Return My.Resources.None_clip
    End Function

    Private Sub uPanelFree_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            ' The parent form must be a bXtraForm, because the cast fails otherwise.
            oAplikaciaWin = (CType(ParentForm, bXtraForm)).AplikaciaWin
            oAplikaciaData = oAplikaciaWin.AplikaciaData
            If Not Me.JeChildpanel Then
                If Not NechcemNacitavatPohlady Then
                    BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    ' Creates the layout manager for this control and binds it to the lookup
                    ' repository item and the bar edit item, so the user can pick a saved layout.
                    SpravcaRozlozeni = New SpravcaRozlozeniPohlad(Me)

                    NazovPracovnehoPrvku = Me.Name

                    BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryItemLookUpEditPrehlad, BarEditItemPohlad)

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Together with maFindpanel, stores the state of the find-panel toggle.
    ''' </summary>
    Public provider As OptionsFindProvider
    Public maFindpanel As Boolean = False

#Region "Ak je child obrazovka"
    ''' <summary>
    ''' Saves only when Load created a layout manager, which requires runtime mode, a non-child
    ''' panel and NechcemNacitavatPohlady left False.
    ''' </summary>
    Public Sub CloseAndSave()
        If SpravcaRozlozeni IsNot Nothing Then SpravcaRozlozeni.SaveToXml(SpravcaRozlozeni.AktualnyXmlSubor, False)
    End Sub
    Private Sub uPanelGrid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not Systemove.IsDesignMode Then CloseAndSave()
    End Sub
#End Region

#Region "objekt na ukladanie nastaveni"
    ''' <summary>
    ''' These one-argument overloads do nothing here and serve as overridable hooks.
    ''' </summary>
    Public Overridable Sub SaveControls(AkySubor As String)
    End Sub
    ''' <summary>
    ''' A null or empty file name is ignored. NameDir is not used by this body.
    ''' </summary>
    Public Overridable Sub SaveControls(AkySubor As String, NameDir As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            PomObj.Uloz()
        End If

    End Sub

    Public Overridable Sub RestoreControls(AkySubor As String)
    End Sub
    ''' <summary>
    ''' Loading happens only when the file exists, so the settings object keeps its current values
    ''' on first use.
    ''' </summary>
    Public Overridable Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then PomObj.Nacitaj()
        End If
    End Sub

    ''' <summary>
    ''' Builds a single ascending sort on the named property, in the form XPO collections accept as
    ''' their sorting.
    ''' </summary>
    Public Shared Function TriedenieKolekcie(ByVal PropertyName As String) As SortingCollection
        Dim tr As New SortingCollection
        tr.Add(New SortProperty(PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        Return tr
    End Function

    ''' <summary>
    ''' Reads Nazov through late binding and returns an empty string when the argument is Nothing.
    ''' </summary>
    Public Shared Function GetNazovAktivity(itemadresy As Object) As String

        Dim lNazov As String = ""

        If itemadresy IsNot Nothing Then

            lNazov = itemadresy.Nazov.ToString()

        End If
        Return lNazov


    End Function
#End Region

    Private Sub BarButtonItemPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrint.ItemClick
        ' Shows a message and stops when the tree cannot be printed.
        If Not HlavnyTreeList.IsPrintingAvailable Then
            Call Info.Zakaz(My.Resources.Chýba_knižnica_DevExpress_Xtra)
            Return

        End If

        HlavnyTreeList.OptionsPrint.PrintPreview = True
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink = TlacoveFunkcie.GetPrintableLink()
        link.Component = HlavnyTreeList

        Dim descriptionRun As String = My.Resources.Opis_prehľadu

        ' When the control sits in a bLayoutControl, the header text comes from the form title. If
        ' the enclosing group is not the one titled "Root", the group caption is added to it;
        ' otherwise the default description resource is kept.
        If TypeOf Me.Parent Is bLayoutControl Then


            Dim vLi As LayoutControlItem = CType(CType(Me.Parent, bLayoutControl).GetItemByControl(Me), LayoutControlItem)
            Dim vG As LayoutGroup = vLi.Parent
            If vG.Text = "Root" Then
                descriptionRun = String.Format(My.Resources._0_opis_prehľadu, Me.FindForm.Text)
            Else

                descriptionRun = String.Format(My.Resources._0_1_opis_prehľadu, Me.FindForm.Text, vG.Text)

            End If

        End If

        Dim reportHeader As String = ""
        Dim reportFilter As String = ""
        Dim leftFooter As String = ""
        Dim centerFooter As String = ""
        Dim rightFooter As String = ""
        Dim pageInfo As String = My.Resources._Stránka_z

        Dim hf As PageHeaderFooter = CType(link.PageHeaderFooter, PageHeaderFooter)
        hf.Header.Content.Clear()

        ' The header has three cells (left, center, right); only the center one receives text. The
        ' right footer cell uses a localized preview string chosen by its id.
        hf.Header.Content.AddRange(New String() {reportHeader, descriptionRun, reportFilter})
        hf.Footer.Content.AddRange(New String() {leftFooter, centerFooter, DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(CType(300, DevExpress.XtraPrinting.Localization.PreviewStringId))})


        '--- Generate the report.
        Dim preview As New frmReportPreview(link, oAplikaciaWin, HlavnyTreeList.Name, Nothing)
        preview.Show()


    End Sub

    ''' <summary>
    ''' Works as a toggle. The first click creates a find provider over HlavnyTreeList, limited to
    ''' three columns, shows the panel and focuses its search box. The next click hides the panel
    ''' and drops the provider. The flag flips after either branch.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFind.ItemClick
        If maFindpanel = False Then
            provider = New OptionsFindProvider(HlavnyTreeList)
            provider.FindMode = DevExpress.XtraEditors.FindMode.Always
            provider.FindFilterColumns = "ClassParentString;OrginalCaption;UserCaption"
            provider.ShowFindPanel()

            provider.findPanel.searchEdit.Focus()
        Else
            provider.HideFindPanel()
            provider = Nothing

        End If
        maFindpanel = Not maFindpanel

    End Sub

    Private Sub BarButtonItemVyberStlpcov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyberStlpcov.ItemClick

    End Sub

    Private Sub BarButtonItemNastavenieStlpcov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavenieStlpcov.ItemClick
    End Sub
End Class
