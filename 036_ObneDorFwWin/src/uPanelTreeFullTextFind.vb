' Runs a full-text search on a BackgroundWorker and shows the results as a tree: one root node per
' table with hits, one child per found record, and a grandchild for each string column whose value
' contains the search text. The Find button checks the input, clears the tree through InitPanel
' and AddNodeParent, and then starts BackgroundWorker2. Its DoWork calls FullTextFinder.NajdiText.
' ProgressChanged sends code 10 to zmenProgres and code 20 to naplnStrom, which builds each
' table's subtree. The hit and table counters add up across tables and set the status captions and
' the final window title. Double-click or the context menu opens a record or focuses it in the
' calling grid panel.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class uPanelTreeFullTextFind

  ''' <summary>
  ''' Replaced with a new unit of work on every AddNodeParent call and passed to
  ''' FullTextFinder.ParsujMemeber while column members are resolved.
  ''' </summary>
  Private uow As UnitOfWorkSun
  Private _focusedObj As XPObjectObneDor
  Private VolajuciPanel As uPanelGrid

  Private LenUlohy As Boolean = False
  ''' <summary>
  ''' Holds the search text and the checked-table string between sessions: SaveControls writes it
  ''' and RestoreControls reads it back.
  ''' </summary>
  Private PomObj1 As New OdkladaciObjektFullTextFinder
  Public HlavnyResourceManager As Resources.ResourceManager
  Private lGridTreeFullTextFind As GridTreeFullTextFind

  ''' <summary>
  ''' Set only by RestoreControls. When it is not Nothing, NaplnStringList checks exactly the tables
  ''' whose names it contains. When it is Nothing, the first table is checked and the rest are
  ''' Indeterminate.
  ''' </summary>
  Private PomZoznam As String = Nothing
  Public Nadips As String = ""
  ''' <summary>
  ''' Left as Nothing, so AppendNode puts every table node at the top level of the tree.
  ''' </summary>
  Private parentForRootNodes As TreeListNode = Nothing

  ''' <summary>
  ''' Counts record nodes across all tables of one search. AddNodeParent resets it, and it decides
  ''' the status caption and the "found" or "nothing found" title suffix.
  ''' </summary>
  Private PocNajdenychCelkom As Integer = 0
  Private PocTabuliek As Integer = 0

  ''' <summary>
  ''' Index of the last image in ImageList1. Slots 0 and 1 are fixed, and table icons are appended
  ''' after them.
  ''' </summary>
  Private PocObrazkov As Integer = 0
  Private aktualnyObrazok As Integer = 0
  ''' <summary>
  ''' True while a search runs. The Find button and Ctrl key either start a search or cancel it,
  ''' depending on this flag.
  ''' </summary>
  Public Hladam As Boolean = False
  ''' <summary>
  ''' Increases on every positive progress value in zmenProgres. naplnStrom sends pocPust + 1, so
  ''' the progress bar moves forward by one for each table delivered.
  ''' </summary>
  Public pocPust As Integer = 0
  ''' <summary>
  ''' Keeps the button's original image while the stop image is shown, so zmenHladam can put it
  ''' back.
  ''' </summary>
  Private obrazoktlac As Image
  Private textTlacitak As String = ""
  Private lFullTextFinder As FullTextFinder
  ''' <summary>
  ''' Parent form title captured at Load. Status suffixes are always appended to this base, so they
  ''' never pile up.
  ''' </summary>
  Private NadpisOkna As String

  ''' <summary>
  ''' Rebuilds the fixed image slots: 0 and 1. Slot 1 marks matching-column nodes and is the
  ''' fallback icon for tables.
  ''' </summary>
  Private Sub PripravObrazky()
    ImageList1.Images.Clear()
    ImageList1.Images.Add(My.Resources.None_clip)
    ImageList1.Images.Add(My.Resources.Navigation_Item_View)
    PocObrazkov = 1
  End Sub

  ''' <summary>
  ''' Stores the calling grid panel, casts the parent form, and clears the tree. The Find button
  ''' calls it again before each search, so every run starts with zeroed counters. The CType throws
  ''' if the parent form is of another type.
  ''' </summary>
  Public Overloads Sub InitPanel(ByVal lfocusedObj As XPObjectObneDor,
                                 ByVal lAplikaciaWin As AplikaciaWin, ByVal lpanel As uPanelGrid)
    VolajuciPanel = lpanel
    oAplikaciaWin = lAplikaciaWin
    HlavnyTreeList = bTreeList1
    lGridTreeFullTextFind = CType(Me.ParentForm, GridTreeFullTextFind)
    AddNodeParent()
  End Sub

  Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
    MyBase.SaveControls(AkySubor, NameDir)
  End Sub

  Public Overrides Sub SaveControls(ByVal AkySubor As String)
    MyBase.SaveControls(AkySubor)
    ' Saves only when a file name is given. The combo's EditValue is the comma-joined string of
    ' checked table names.
    If Not String.IsNullOrEmpty(AkySubor) Then
      PomObj1.Subor = AkySubor
      PomObj1.VybraneTabulky = DirectCast(CheckedComboBoxEditTableList.EditValue, String)
      PomObj1.HladanyText = DirectCast(BTextEditHladany.EditValue, String)
      PomObj1.Uloz()
    End If
  End Sub

  Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
    MyBase.RestoreControls(AkySubor, NameDir)
  End Sub

  Public Overrides Sub RestoreControls(ByVal AkySubor As String)
    MyBase.RestoreControls(AkySubor)
    If Not String.IsNullOrEmpty(AkySubor) Then
      PomObj1.Subor = AkySubor
      ' Restores only when the settings file exists. PomZoznam affects check states only if this
      ' runs before Load, because Load is where NaplnStringList reads it.
      If My.Computer.FileSystem.FileExists(PomObj1.Subor) Then
        PomObj1.Nacitaj()
        Me.PomZoznam = PomObj1.VybraneTabulky
        BTextEditHladany.EditValue = PomObj1.HladanyText
      End If
    End If
  End Sub

  ''' <summary>
  ''' Resets counters and image state, creates a fresh unit of work and empties the tree.
  ''' ktoBolFocused is only filled when it is still Nothing.
  ''' </summary>
  Private Sub AddNodeParent()
    PocNajdenychCelkom = 0
    PocTabuliek = 0
    PocObrazkov = 0
    aktualnyObrazok = 0
    uow = New UnitOfWorkSun(oAplikaciaData)
    If ktoBolFocused Is Nothing Then ktoBolFocused = _focusedObj
    Me.bTreeList1.ClearNodes()
    ' Rebuilding the image list also drops table icons added by the previous search, so
    ' PocObrazkov again matches the list.
    PripravObrazky()
    Me.bTreeList1.StateImageList = ImageList1

    Me.bTreeList1.ExpandAll()
    Dim lVlastnoukreslovanie As Boolean = True
    Me.bTreeList1.FixedLineWidth = 1
    Me.bTreeList1.OptionsView.AutoWidth = True
    Me.bTreeList1.EndUpdate()
  End Sub

  ''' <summary>
  ''' Called once for each table result on the UI thread. The icon comes from the class's image
  ''' name, looked up first in My.Resources and then in HlavnyResourceManager. A found image is
  ''' appended and its new index is used. Example: after PripravObrazky (PocObrazkov = 1), the first
  ''' table icon lands at index 2. Without an image, index 1 is used.
  ''' </summary>
  Public Sub AddMainRootNodeFromView(ByVal lzoznam As FullTextFinder.NajdeneFullText)
    Dim lnode As TreeListNode
    Dim resourceManager As Resources.ResourceManager
    Dim mypicture As String = ""
    Dim LoadedBmp As Image = Nothing
    Dim lTypTabulky As DevExpress.Xpo.Metadata.XPClassInfo = _
          oAplikaciaData.DictionarySun.GetClassInfo(lzoznam.TypTabulky)
    mypicture = AplikaciaData.GetNazovObrazku(lTypTabulky)
    If Not String.IsNullOrEmpty(mypicture) Then
      resourceManager = My.Resources.ResourceManager
      LoadedBmp = CType(resourceManager.GetObject(mypicture), Image)
      If Me.HlavnyResourceManager IsNot Nothing And LoadedBmp Is Nothing Then
        LoadedBmp = CType(Me.HlavnyResourceManager.GetObject(mypicture), Image)
      End If
      If LoadedBmp IsNot Nothing Then
        ImageList1.Images.Add(LoadedBmp)
        PocObrazkov = PocObrazkov + 1
        aktualnyObrazok = PocObrazkov
      Else
        aktualnyObrazok = 1
      End If
    Else
      aktualnyObrazok = 1
    End If
    ' The icon may already be in the list when cancellation stops the method here, but no node has
    ' been added yet.
    If Me.BackgroundWorker2.CancellationPending Then Exit Sub
    If lzoznam IsNot Nothing Then
      If (lzoznam.TabulkaData.Count > 0) Then
        ' Label is name, count and, above 1000 rows, an extra resource suffix. For example, 1500
        ' rows gives "Name (1500 …)", while 20 rows gives "Name (20 )".
        Dim lpopis As String = String.Format("{0} ({1} {2})", lzoznam.PomenovanieTabulky,
                                             lzoznam.TabulkaData.Count,
                                             CType(IIf(lzoznam.TabulkaData.Count > 1000, My.Resources._zobrazené_len_prvých_1000, ""),
                                             String).ToString())

        lnode = bTreeList1.AppendNode(New Object() {lpopis, "", ""},
                                                parentForRootNodes, CheckState.Unchecked)
        lnode.StateImageIndex = aktualnyObrazok
        AddNodesFromView(lnode, lzoznam, lTypTabulky)
        PocTabuliek = PocTabuliek + 1
        lnode.ExpandAll()
      End If
    End If
    ' Updated after each table, so the caption shows running totals across all tables delivered so
    ' far.
    If PocNajdenychCelkom > 0 Then
      BarStaticItemText.Caption = String.Format(My.Resources._0_nájdených_záznamov_v_1_tabu,
                                                PocNajdenychCelkom, PocTabuliek)
    Else
      BarStaticItemText.Caption = ""
    End If
  End Sub

  ''' <summary>
  ''' Opens the tree's find panel with the given text, filtering on the three listed columns, and
  ''' expands all nodes so matches are visible.
  ''' </summary>
  Public Sub ZapniTextShowing(ByVal cohlada As String)
    Me.provider = New OptionsFindProvider(Me.HlavnyTreeList)
    Me.provider.FindMode = FindMode.Always
    Me.provider.FindFilterColumns = "ClassParentString;OrginalCaption;UserCaption"
    Me.provider.CreateFindPanel()
    Me.provider.findPanel.SearchText = cohlada
    Me.provider.findPanel.RefreshFindPanel()
    Me.bTreeList1.ExpandAll()
  End Sub

  ''' <summary>
  ''' Adds one child per view row to rootNode, tagged with a NajdenyObjekt (Guid and type) for
  ''' ZavolajEditOkno. Under each child, it adds one node for every persistent string column whose
  ''' value contains CoHladam, ignoring case.
  ''' </summary>
  Private Sub AddNodesFromView(ByVal rootNode As TreeListNode,
                                ByVal lzoznam As FullTextFinder.NajdeneFullText,
                                ByVal classInfo As DevExpress.Xpo.Metadata.XPClassInfo)
    Dim pocet As Integer = 0
    ' Starts at 100 and counts down before the check, so the status caption is refreshed at rows
    ' 100, 200 and so on, not on every row.
    Dim pocetproInfo As Integer = 100
    Dim lnode As TreeListNode
    Dim lnode1 As TreeListNode
    Dim lguid As Guid
    Dim ltext As String
    Dim lValue As Object
    Dim lSvalue As String = ""

    Dim lMember As DevExpress.Xpo.Metadata.XPMemberInfo = Nothing
    Dim lNajdenyObjekt As NajdenyObjekt = Nothing
    ' Suspends tree redraw until the EndUpdate after the loop, so thousands of appends do not
    ' repaint one by one.
    Me.bTreeList1.BeginUpdate()

    For Each row As DevExpress.Xpo.ViewRecord In lzoznam.TabulkaData
      pocet = pocet + 1
      pocetproInfo = pocetproInfo - 1
      If pocetproInfo <= 0 Then
        pocetproInfo = 100
        Me.BarStaticItemST.Caption = String.Format(My.Resources.Strom_pre_2_0_1,
                      lzoznam.TabulkaData.Count, pocet, lzoznam.TypTabulky.Name)
      End If
      PocNajdenychCelkom = PocNajdenychCelkom + 1
      ' Each row must carry OidZaznamu as a Guid; CType throws on a null or other value. LogText
      ' may be null.
      lguid = CType(row("OidZaznamu"), Guid)
      ltext = DirectCast(row("LogText"), String)
      ' Fallback label uses the table name and the 1-based row number, for example "Name - 3".
      If ltext Is Nothing Then ltext = String.Format("{0} - {1}", lzoznam.PomenovanieTabulky, pocet)
      lNajdenyObjekt = New NajdenyObjekt(lguid, lzoznam.TypTabulky)
      lnode = bTreeList1.AppendNode(New Object() {ltext.ToString(), "", ""},
                                                  rootNode, lNajdenyObjekt)
      lnode.StateImageIndex = aktualnyObrazok
      For Each lstlpec As tStlpec In lzoznam.ZoznamStlpcov.Stlpce
        ' Expression columns are skipped. Only columns with no type or with System.String can
        ' produce match nodes.
        If Not String.IsNullOrEmpty(lstlpec.ExpresionVyraz) Then
          Continue For
        End If
        If String.IsNullOrEmpty(lstlpec.TypPola) OrElse lstlpec.TypPola.Equals("System.String") Then
          If FullTextFinder.VyhodLogString(lstlpec.Stlpec) Then Continue For
          ' Resolves the member through ParsujMemeber first, then classInfo.GetMember. Errors from
          ' the latter are swallowed, and unresolved members are skipped.
          lMember = FullTextFinder.ParsujMemeber(lstlpec.Stlpec, classInfo, uow)
          If lMember Is Nothing Then
            Try
              lMember = classInfo.GetMember(lstlpec.Stlpec)
            Catch ex As Exception
              lMember = Nothing
            End Try
          End If
          If lMember Is Nothing Then Continue For
          If Not lMember.IsPersistent Then Continue For
          If Not lMember.StorageType.FullName.Equals("System.String") Then Continue For
          lValue = row(lstlpec.Stlpec)
          If lValue Is Nothing Then Continue For
          lSvalue = lValue.ToString
          ' Both sides are upper-cased, so the search "abc" matches the value "xABCy".
          If lSvalue.ToUpper.Contains(lzoznam.CoHladam.ToUpper) Then
            lnode1 = bTreeList1.AppendNode(New Object() {NacitanieStlpcov.DajNadpisStlpca(lstlpec), lSvalue.ToString, ""}, lnode, lNajdenyObjekt)
            lnode1.StateImageIndex = 1
          End If
        End If
      Next
      ' Cancellation is checked after each row's columns, so the row just added keeps its match
      ' nodes.
      If Me.BackgroundWorker2.CancellationPending Then
        Exit For
      End If
      ' pocet is increased before this test, so the loop stops after adding the 1001st record node
      ' for a table.
      If pocet > 1000 Then Exit For
    Next
    bTreeList1.EndUpdate()
  End Sub

  Private Sub Treelist1_CustomDrawNodeCell(ByVal sender As Object, ByVal e As CustomDrawNodeCellEventArgs) Handles bTreeList1.CustomDrawNodeCell
    If e.Node.Tag IsNot Nothing Then
      Dim lObj As Object
      lObj = e.Node.Tag
    End If
  End Sub

  ''' <summary>
  ''' Forwards to ZobrazPopupMenu, which is public so the menu can also be built from outside this
  ''' handler.
  ''' </summary>
  Private Sub BTreeList1_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles bTreeList1.PopupMenuShowing
    ZobrazPopupMenu(sender, e)
  End Sub

  ''' <summary>
  ''' Hit-tests the click and stores HitInfol and akutalnyNodes for ZbalTree. A click off any node
  ''' adds nothing. A node with a Tag gets an open item showing the node's icon. A "go to" item is
  ''' added only when the Tag's runtime type equals the calling panel's ObjectType.
  ''' </summary>
  Public Sub ZobrazPopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)
    Dim tree As TreeList = TryCast(sender, TreeList)
    odkazTreeList1 = Me.bTreeList1
    Me.HitInfol = tree.CalcHitInfo(e.Point)
    If (HitInfol.Node Is Nothing) Then Return
    Dim text As String = "object"
    Dim DajRadaPopis As Boolean = False
    Dim PopisRadu As Bitmap = Nothing
    Me.akutalnyNodes = HitInfol.Node

    Dim item As DevExpress.Utils.Menu.DXMenuItem = Nothing
    Dim menu As DevExpress.XtraTreeList.Menu.TreeListMenu = e.Menu
    ' Every item, including the shared tree items added at the end, uses ZbalTree; item.Tag tells
    ' it which action to run.
    Dim clickHandler As New System.EventHandler(AddressOf ZbalTree)
    If HitInfol.Node.Tag IsNot Nothing Then
      text = HitInfol.Node.GetDisplayText(0)

      item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Resources.Otvoriť_záznam, clickHandler)
      item.Tag = e_menutag.editnode
      item.Image = Me.ImageList1.Images(HitInfol.Node.StateImageIndex)
      menu.Items.Add(item)

      If VolajuciPanel IsNot Nothing Then
        Dim lNajdenyobjekt As Type = HitInfol.Node.Tag.GetType()
        If lNajdenyobjekt.Equals(VolajuciPanel.ObjectType) Then
          item = New DevExpress.Utils.Menu.DXMenuItem(My.Resources.Resources.Prejsť_na_záznam, clickHandler)
          item.Image = My.Resources.Action_Grant
          item.Tag = e_menutag.prejschodnaZaznam
          item.BeginGroup = True
          menu.Items.Add(item)
        End If
      End If
    End If
    ' Adds the common tree items even when no node-specific item was created, in which case item
    ' is still Nothing.
    uPanelFreeTree.ZobrazPopupMenuPreTree(item, menu, clickHandler)
  End Sub

  ''' <summary>
  ''' The base class handles its own items first. Items without a Tag stop here, and others are
  ''' dispatched by their e_menutag value.
  ''' </summary>
  Public Overrides Sub ZbalTree(ByVal sender As Object, ByVal e As System.EventArgs)
    MyBase.ZbalTree(sender, e)
    Dim item As DevExpress.Utils.Menu.DXMenuItem = CType(sender, DevExpress.Utils.Menu.DXMenuItem)
    If item.Tag Is Nothing Then
      Return
    End If
    Select Case CType(item.Tag, Integer)
      Case e_menutag.editnode
        ZavolajEditOkno(HitInfol)
      Case e_menutag.prejschodnaZaznam
        If VolajuciPanel IsNot Nothing Then
          If HitInfol.Node IsNot Nothing Then
            If HitInfol.Node.Tag IsNot Nothing Then
              Dim lobjekt As XPObjectObneDor = CType(HitInfol.Node.Tag, XPObjectObneDor)
              Dim lRowHandle = VolajuciPanel.GridView.LocateByValue("Oid", lobjekt.Oid)
              ' The row is focused and selected, and this form closed, only when LocateByValue
              ' returns a value above 0; otherwise the form stays open.
              If lRowHandle > 0 Then
                VolajuciPanel.GridView.FocusedRowHandle = VolajuciPanel.GridView.GetRowHandle(lRowHandle)
                VolajuciPanel.GridView.SelectRow(VolajuciPanel.GridView.GetRowHandle(lRowHandle))
                Me.ParentForm.Close()
              End If
            End If
          End If
        End If
    End Select
  End Sub

  Private Sub Treelist1_CustomNodeCellEdit(ByVal sender As Object, ByVal e As GetCustomNodeCellEditEventArgs) Handles bTreeList1.CustomNodeCellEdit
    If e.Node.Tag IsNot Nothing Then
    End If
  End Sub

  ''' <summary>
  ''' Hit-tests the double-click position. ZavolajEditOkno ignores empty areas and nodes without a
  ''' Tag.
  ''' </summary>
  Private Sub bTreeList1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bTreeList1.MouseDoubleClick
    Dim hitInfo As TreeListHitInfo = CType(sender, TreeList).CalcHitInfo(New Point(e.X, e.Y))
    ZavolajEditOkno(hitInfo)
  End Sub

  ''' <summary>
  ''' The Tag must be a NajdenyObjekt. Types whose direct base type is tPrilohaBase are opened
  ''' through OtvorPrilohu by id. Every other type, including deeper subclasses, goes to the main
  ''' form's edit window in showEditNode mode.
  ''' </summary>
  Private Sub ZavolajEditOkno(ByVal hi As TreeListHitInfo)
    If hi.Node IsNot Nothing Then
      If hi.Node.Tag IsNot Nothing Then
        Dim lNajdenyObj = hi.Node.Tag
        Dim lNajdenyObjekt As NajdenyObjekt = CType(lNajdenyObj, NajdenyObjekt)
        If lNajdenyObjekt.TypObjektu.BaseType.Equals(GetType(ObneDor.Fw.Data.tPrilohaBase)) Then
          Me.OtvorPrilohu(lNajdenyObjekt.IdObjektu)
        Else
          oAplikaciaWin.MainForm.SpustEditOknoEditObj(lNajdenyObjekt.IdObjektu, Nothing, oAplikaciaWin, Nothing, _
                                                        EditMod.showEditNode, lNajdenyObjekt.TypObjektu, Nothing, "", Nothing, Nothing, Nothing, True)
        End If
      End If
    End If
  End Sub

  ''' <summary>
  ''' Receives one table's result as sender. It moves the progress bar first, then builds that
  ''' table's subtree.
  ''' </summary>
  Sub naplnStrom(sender As Object, e As System.EventArgs)
    Dim lzoznam As FullTextFinder.NajdeneFullText = CType(sender, FullTextFinder.NajdeneFullText)
    zmenProgres(String.Format(My.Resources.Strom_pre_0_1, lzoznam.TypTabulky.Name, lzoznam.TextInfo), "", "", pocPust + 1)
    AddMainRootNodeFromView(lzoznam)
  End Sub

  ''' <summary>
  ''' infoValue picks the mode. -1 shows the bar and status text, with the maximum taken from info3,
  ''' which CInt must be able to parse. -2 hides them and clears Hladam. Any positive value sets the
  ''' bar position and caption. 0 and other negatives change nothing.
  ''' </summary>
  Sub zmenProgres(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer)


    If infoValue = -1 Then
      BarEditItemProgres.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
      BarStaticItemST.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
      Me.RepositoryItemProgressBar1.Minimum = 0
      Me.RepositoryItemProgressBar1.Step = 1
      Me.RepositoryItemProgressBar1.Maximum = CInt(info3)
      BarStaticItemST.Caption = info1
    End If

    If infoValue = -2 Then
      BarEditItemProgres.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      BarStaticItemST.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      BarStaticItemST.Caption = ""
      Hladam = False
    End If

    If infoValue > 0 Then
      pocPust = pocPust + 1
      BarEditItemProgres.EditValue = infoValue

      BarStaticItemST.Caption = info1
    End If

  End Sub

  ''' <summary>
  ''' Remembers the focused node's Tag as ktoBolFocused and then only empties the tree; the search
  ''' is not run again.
  ''' </summary>
  Private Sub BarButtonItemRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
    If bTreeList1.FocusedNode IsNot Nothing Then
      Dim LoadedBmp As Object = bTreeList1.FocusedNode.Tag
      If LoadedBmp IsNot Nothing Then
        ktoBolFocused = CType(LoadedBmp, XPObjectObneDor)
      End If
    End If
    AddNodeParent()
  End Sub

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    If Systemove.IsDesignMode Then
      Return
    End If

  End Sub

  ''' <summary>
  ''' Runs on the worker thread. It passes the search text and the comma-joined checked table string
  ''' to NajdiText, and the worker completes when that call returns.
  ''' </summary>
  Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
    lFullTextFinder.NajdiText(DirectCast(BTextEditHladany.EditValue, String), DirectCast(CheckedComboBoxEditTableList.EditValue, String))
  End Sub

  ''' <summary>
  ''' Code 10 carries a four-item UserState for zmenProgres (texts and an integer mode). Code 20
  ''' carries a table result for naplnStrom. Other codes are ignored.
  ''' </summary>
  Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
    If e.ProgressPercentage = 10 Then
      zmenProgres(e.UserState(0).ToString(), e.UserState(1).ToString(), e.UserState(2).ToString(), CInt(e.UserState(3)))
    ElseIf e.ProgressPercentage = 20 Then
      naplnStrom(e.UserState(0), Nothing)

    End If
  End Sub

  ''' <summary>
  ''' zmenHladam sets the title back to the base text, and the next line then replaces it with the
  ''' result suffix, so this order matters.
  ''' </summary>
  Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
    Hladam = False
    Me.zmenHladam()
    Dim lnad As String = ""
    If PocNajdenychCelkom > 0 Then
      lnad = My.Resources._nájdené_záznamy
    Else
      lnad = My.Resources._nič_nenájdené
    End If
    Me.ParentForm.Text = NadpisOkna + lnad
  End Sub

  ''' <summary>
  ''' Before swapping in the stop image, it saves the current button image so it can be restored.
  ''' Inputs are disabled while searching. The idle branch hides the progress bar through mode -2.
  ''' </summary>
  Sub zmenHladam()
    If Hladam Then
      BSimpleButtonFind.Text = "Stop"
      obrazoktlac = BSimpleButtonFind.Image
      BSimpleButtonFind.Image = My.Resources.MenuBar_Close
      Me.ParentForm.Text = NadpisOkna + My.Resources._moment_hľadám
    Else
      BSimpleButtonFind.Text = textTlacitak
      BSimpleButtonFind.Image = obrazoktlac
      zmenProgres(My.Resources.Koniec, "", "", -2)
      Me.ParentForm.Text = NadpisOkna
    End If
    BTextEditHladany.Enabled = Not Hladam
    CheckedComboBoxEditTableList.Enabled = Not Hladam
  End Sub

  ''' <summary>
  ''' When idle, it validates and starts a search; when busy, it cancels. Only the last failing
  ''' check is shown, so missing tables take priority. Texts of two or fewer characters are
  ''' rejected: "ab" fails and "abc" passes.
  ''' </summary>
  Private Sub BSimpleButtonFind_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonFind.Click
    If Hladam = False Then

      Dim lchyba As String = ""
      Dim lstring As String = CType(BTextEditHladany.EditValue, String)
      If lstring Is Nothing Or String.IsNullOrEmpty(lstring) Then
        lchyba = My.Resources.Zadajte_hľadaný_text
      Else
        If lstring.Length <= 2 Then
          lchyba = My.Resources.Dĺžka_hľadaného_text_musí_byť_
        End If
      End If
      If CheckedComboBoxEditTableList.EditValue Is Nothing Or String.IsNullOrEmpty(CheckedComboBoxEditTableList.EditValue) Then
        lchyba = My.Resources.Nie_su_vybrané_žiadne_tabuľky
      End If
      If Not String.IsNullOrEmpty(lchyba) Then
        Info.Vystraha(New String() {lchyba})
        BTextEditHladany.Focus()
      Else
        InitPanel(Nothing, oAplikaciaWin, VolajuciPanel)
        Hladam = True
        zmenHladam()
        ' Hladam is set before RunWorkerAsync, so a second click takes the cancel branch instead
        ' of starting the worker again.
        BackgroundWorker2.RunWorkerAsync()
      End If
    Else
      ' The UI resets immediately. The tree-building methods check CancellationPending and stop
      ' adding nodes.
      BackgroundWorker2.CancelAsync()
      Hladam = False
      zmenHladam()
    End If
  End Sub

  ''' <summary>
  ''' The finder is bound to BackgroundWorker2. The button text and form title are captured here,
  ''' before any search changes them, so they can be restored later.
  ''' </summary>
  Private Sub uPanelTreeFullTextFind_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    If Systemove.IsDesignMode Then
      Return
    End If
    lFullTextFinder = New FullTextFinder(oAplikaciaData, BackgroundWorker2)
    NaplnStringList()
    textTlacitak = BSimpleButtonFind.Text
    NadpisOkna = Me.ParentForm.Text
    BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

  End Sub

  ''' <summary>
  ''' Appends extra table names to PovolenTabulky and splits the list on commas. Each name is
  ''' resolved in the application's assembly, and names that fail to resolve are skipped quietly.
  ''' The match against PomZoznam is by substring, so a saved list containing "ItemLog" also checks
  ''' "Item".
  ''' </summary>
  Private Sub NaplnStringList()
    lFullTextFinder.PovolenTabulky = lFullTextFinder.PovolenTabulky + oAplikaciaData.NavyseFullTtext()
    Dim zoznamtabulik() As String = Split(lFullTextFinder.PovolenTabulky, ",")
    Dim lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
    Dim lnazovT As String
    Dim lhodototChecknut As CheckState = CheckState.Indeterminate
    Dim lPrvy As Boolean = False
    For Each lTabName As String In zoznamtabulik
      Try
        lClassInfo = CType(lFullTextFinder.uow, DevExpress.Xpo.Session).GetClassInfo(My.Application.Info.AssemblyName, lTabName)
      Catch ex As Exception
        lClassInfo = Nothing
      End Try
      If (lClassInfo IsNot Nothing) Then
        lnazovT = lClassInfo.ClassType.Name
        AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.tabtext, lClassInfo, lnazovT)
        If Me.PomZoznam IsNot Nothing Then
          If Me.PomZoznam.Contains(lTabName) Then
            lhodototChecknut = CheckState.Checked
          Else
            lhodototChecknut = CheckState.Unchecked
          End If
        Else
          If Not lPrvy Then
            lPrvy = True
            lhodototChecknut = CheckState.Checked
          Else
            lhodototChecknut = CheckState.Indeterminate
          End If
        End If
        CheckedComboBoxEditTableList.Properties.Items.Add(lTabName.ToString(),
                       lnazovT, lhodototChecknut, True)
      End If

    Next
  End Sub

  ''' <summary>
  ''' Releasing the Ctrl key in the search box acts like the Find button, so during a search it
  ''' cancels.
  ''' </summary>
  Private Sub BTextEditHladany_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BTextEditHladany.KeyUp
    If e.KeyCode = System.Windows.Forms.Keys.ControlKey Then
      Me.BSimpleButtonFind_Click(sender, Nothing)
    End If
  End Sub

End Class
