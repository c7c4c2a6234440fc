' Shows a tree of table records (tZoznamTabuliek rows from an XPO server collection source) and
' offers tools for each table: opening its data grid, editing its column definitions, showing or
' forcing a structure hash, showing an SQL select and recounting rows. initPanel must run first.
' It binds the source, takes the unit of work from the source's session, fills the year selector
' and creates the XpoTableHash helper. InicializujZoznam resolves each row's table type into a
' TriedaZoznamu stored in the node Tag, and most actions read that Tag, so they call it first. Two
' bulk diagnostics walk every node and write text logs: one checks display-name resource entries
' and appends missing ones to resource XML files, the other compares DC files with SDF column
' definitions.
Imports DevExpress.XtraTreeList.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class upanelfreeListOfTables : Inherits uPanelFreeTree

    ''' <summary>
    ''' Unit of work cast from the bound source's session in initPanel. It commits row deletions and
    ''' row counts, backs XpoTableHash, and serves as the base for year-specific units of work.
    ''' </summary>
    Private Uow As UnitOfWorkSun

    Private ZoznamList As New List(Of TriedaZoznamu)

    Private CelkoPocTabuliek As Integer = 0

    ''' <summary>
    ''' Sum of PocetZaznamov over rows whose type resolved. It is reset by the first
    ''' InicializujZoznam scan and by the row-count action, and it is shown in the status bar.
    ''' </summary>
    Private CelkoPocRiadkov As Double = 0

    Private parentForRootNodes As DevExpress.XtraTreeList.Nodes.TreeListNode = Nothing

    Private HlavnyrootNode As DevExpress.XtraTreeList.Nodes.TreeListNode

    Private rootNode As DevExpress.XtraTreeList.Nodes.TreeListNode

    ''' <summary>
    ''' Shared by both log-writing handlers. Each one opens it, writes, closes it and sets it back
    ''' to Nothing.
    ''' </summary>
    Private logWriter As System.IO.StreamWriter

    Private CestaSuboruLog As String

    ''' <summary>
    ''' Cache of loaded resource XML documents keyed by lower-cased resource name. VratResourceWiter
    ''' fills it, and the display-name routine saves and clears it at the end of a run.
    ''' </summary>
    Private DictionaryResource As New Dictionary(Of String, XmlDocument)

    ''' <summary>
    ''' The first "root" element of each cached resource document, under the same lower-cased key as
    ''' DictionaryResource.
    ''' </summary>
    Private NajdenyRootNode As New Dictionary(Of String, XmlNode)

    ''' <summary>
    ''' Data elements appended during the current run, keyed as upper-case dxdKey + "_" + lower-case
    ''' resource name, so the same key is not appended twice to one file.
    ''' </summary>
    Private PridanyNode As New Dictionary(Of String, XmlElement)

    ''' <summary>
    ''' Counts read-only prompts shown by VratResourceWiter. This class never resets it: the first
    ''' two read-only hits ask for the lock to be removed, and later hits show a "won't write"
    ''' notice.
    ''' </summary>
    Private PocetPokusovReadOnly As Integer = 0

    Private otzoznamTabuiek As XPServerCollectionSourceSun

    Private DataTable As DataTable = Nothing

    ''' <summary>
    ''' Created in initPanel on Uow. It supplies the hash text for menu items 91/92, and close()
    ''' refreshes its stored structure hash.
    ''' </summary>
    Private lXpoTableHash As XpoTableHash

    ''' <summary>
    ''' Set True once at least one row's type resolves. If no row resolves, every later call of
    ''' InicializujZoznam scans the tree again.
    ''' </summary>
    Private uzNacitalZoznam As Boolean = False

    ''' <summary>
    ''' Created on the first column-management call, using the type of the node current at that
    ''' time. Its properties are set only when it is created; later calls reuse it as it is.
    ''' </summary>
    Private lSunVirtualPanel As SunVirtualPanel

    ''' <summary>
    ''' Must be called before any other member. The passed source becomes the tree's data source,
    ''' and its session must be a UnitOfWorkSun, otherwise the CType on the next lines throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub initPanel(ByVal lAplikaciawin As AplikaciaWin, ByVal ako As Integer, ByVal lotzoznamTabuiek As XPServerCollectionSourceSun)

        oAplikaciaWin = lAplikaciawin

        oAplikaciaData = lAplikaciawin.AplikaciaData

        otzoznamTabuiek = lotzoznamTabuiek

        Uow = CType(otzoznamTabuiek.Session, UnitOfWorkSun)

        BTreeList1.DataSource = otzoznamTabuiek

        BTreeList1.OptionsBehavior.Editable = False

        BTreeList1.OptionsBehavior.EnableFiltering = True

        BTreeList1.OptionsView.ShowAutoFilterRow = True

        BTreeList1.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Extended

        BTreeList1.OptionsFilter.AllowMRUFilterList = True

        ' Makes this tree the one read through HlavnyTreeList, for example by OtvorGrid when it
        ' takes the focused node.
        HlavnyTreeList = BTreeList1

        ' The display-name and new-SDF tools are enabled only in debug mode, and the two cleaning
        ' tools only in developer mode.
        If Not Systemove.IsDebugMode Then

            BarButtonItemDXDName.Enabled = False

            BarButtonItemNovaSDF.Enabled = False

        End If

        If Not Systemove.VyvojarskyMod Then

            BarButtonItemVycistitOasis.Enabled = False

            BarButtonItemVycistitPu.Enabled = False

        End If

        ' Fills the year selector. Its EditValue later decides whether OtvorGrid and dajHashTable
        ' use the current application or a unit of work created for another year.
        SpolFun.NastavRoky(DataTable, BarEditItemRoky, oAplikaciaWin.ROTDict.HlavneRoky, oAplikaciaWin.ROT.AppRok.Rok, oAplikaciaData)

        lXpoTableHash = New XpoTableHash(Uow)

        ObnovStatusBar()

    End Sub

    ''' <summary>
    ''' Double-click, the Data button and menu item 6 all lead to OtvorGrid.
    ''' </summary>
    Private Sub BTreeList1_DoubleClick(sender As Object, e As EventArgs) Handles BTreeList1.DoubleClick

        OtvorGrid()

    End Sub

    ''' <summary>
    ''' Resolves the list first so that the node Tag holds a TriedaZoznamu. It works on
    ''' akutalnyNodes, which ZobrazPopupMenu sets to the last right-clicked node; if that is Nothing
    ''' or has no Tag, nothing happens.
    ''' </summary>
    Private Sub SpravujStlpce()

        InicializujZoznam()

        If Not akutalnyNodes Is Nothing Then

            Dim lexpTabula As TriedaZoznamu = CType(akutalnyNodes.Tag, TriedaZoznamu)

            If Not lexpTabula Is Nothing Then

                If lSunVirtualPanel Is Nothing Then

                    lSunVirtualPanel = New SunVirtualPanel()

                    lSunVirtualPanel.Aplikaciadata = oAplikaciaData

                    lSunVirtualPanel.DataTypeCollection = lexpTabula.TypTable

                    lSunVirtualPanel.StlpcePostFix = ""

                End If

                ' Opens the column-definition form for the node's table type, passing the shared
                ' virtual panel.
                Dim ldef As New NacitanieStlpcov(oAplikaciaWin.AplikaciaData)

                ldef.DefinovanieStlpcovForm(lexpTabula.TypTable, True, "", oAplikaciaWin, Nothing, lSunVirtualPanel)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Scans only the root-level Nodes collection, and only until a type has once resolved. For
    ''' each node bound to a tZoznamTabuliek it asks for the table type. A row whose lookup throws
    ''' is deleted from the database and from the tree. Example: three rows where one throws and the
    ''' others hold 10 and 20 records give CelkoPocRiadkov = 30, and the failing row is removed,
    ''' committed and reloaded.
    ''' </summary>
    Public Sub InicializujZoznam()

        If Not uzNacitalZoznam Then

            ' A wait form is shown during the scan and closed at the end of the loaded branch.
            SpolFun.WaitForStartApp(True, "PS", "ČP", lparenform, Nothing, False)

            Dim lexpTabula As TriedaZoznamu

            Dim typ As Type

            Dim lVymazal As Boolean = False

            ' Failing nodes are collected and removed after the loop, so the Nodes collection is
            ' not changed while For Each enumerates it.
            Dim zmazat As New List(Of DevExpress.XtraTreeList.Nodes.TreeListNode)

            CelkoPocRiadkov = 0

            For Each lnode As DevExpress.XtraTreeList.Nodes.TreeListNode In BTreeList1.Nodes

                Dim lrow As Object

                lrow = BTreeList1.GetRow(lnode.Id)

                If Not lrow Is Nothing AndAlso TypeOf lrow Is tZoznamTabuliek Then

                    Dim l_tZoznamTabuliek As tZoznamTabuliek = CType(lrow, tZoznamTabuliek)

                    typ = Nothing

                    Try

                        typ = l_tZoznamTabuliek.DajTypTabulky

                    Catch ex As Exception

                        typ = Nothing

                        ' Delete only marks the object in the unit of work; CommitChanges below
                        ' persists the deletion.
                        l_tZoznamTabuliek.Delete()

                        lVymazal = True

                        zmazat.Add(lnode)

                    End Try

                    If Not typ Is Nothing Then

                        CelkoPocRiadkov = CelkoPocRiadkov + l_tZoznamTabuliek.PocetZaznamov

                        ' The two zero arguments are passed as constant values. Later actions only
                        ' read TypTable from this Tag.
                        lexpTabula = New TriedaZoznamu(typ, 0, 0)

                        lnode.Tag = lexpTabula

                        uzNacitalZoznam = True

                    End If

                End If

            Next

            If lVymazal Then

                For Each hod As DevExpress.XtraTreeList.Nodes.TreeListNode In zmazat

                    BTreeList1.DeleteNode(hod)

                Next

                zmazat.Clear()

                Uow.CommitChanges()

                ' Reload re-reads the server rows after the commit, so the tree no longer lists
                ' the deleted tables.
                CType(BTreeList1.DataSource, XPServerCollectionSourceSun).Reload()

            End If

            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        End If

        ' Runs on every call, even when the list was already loaded, so callers always get a fresh
        ' status line.
        ObnovStatusBar()

    End Sub

    ''' <summary>
    ''' Formats the resource pattern with the root-level node count and the summed row total. Layout
    ''' and selection changes also call it.
    ''' </summary>
    Private Sub ObnovStatusBar()

        BarStaticItemPocet.Caption = String.Format(My.Resources.Resources.Počet_tabuliek_0_Počet_riadkov, BTreeList1.Nodes.Count, CelkoPocRiadkov)

    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    ''' <summary>
    ''' Opens the grid for the focused node's table. When the selector year differs from the
    ''' application year (compared with Equals), it creates a unit of work for that year and uses
    ''' the AplikaciaWin linked to its data. Otherwise it uses this application and passes Nothing
    ''' as the unit of work.
    ''' </summary>
    Private Sub OtvorGrid()

        InicializujZoznam()

        Dim focNode As DevExpress.XtraTreeList.Nodes.TreeListNode = HlavnyTreeList.FocusedNode

        If focNode Is Nothing Then Return

        Dim lrokString As String = CStr(BarEditItemRoky.EditValue)

        Dim lAplWin As AplikaciaWin

        Dim lUow As UnitOfWorkSun

        If Not oAplikaciaData.ROT.AppRok.Rok.Equals(lrokString) Then

            lUow = oAplikaciaData.SpolocneAppData.VytvorUOWPodlaRoka(Uow.AplikaciaData, lrokString, oAplikaciaData.ROT.Aplikacia, "1")

            lAplWin = CType(lUow.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)

        Else

            lAplWin = oAplikaciaWin

            lUow = Nothing

        End If

        Dim lexpTabula As TriedaZoznamu = CType(focNode.Tag, TriedaZoznamu)

        ' Opens in Oprava mode. A node without a Tag, whose type never resolved, opens nothing.
        If Not lexpTabula Is Nothing Then AplikaciaWin.ZobrazGridZaTypTabuly(lAplWin, lexpTabula.TypTable, EditMod.Oprava, lUow)

    End Sub

    Private Sub BarButtonItemData1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemData1.ItemClick

        OtvorGrid()

    End Sub

    Private Sub BarButtonItemStlpce1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStlpce1.ItemClick

        SpravujStlpce()

    End Sub

    Private Sub BTreeList1_PopupMenuShowing(sender As Object, e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs) Handles BTreeList1.PopupMenuShowing

        ZobrazPopupMenu(sender, e)

    End Sub

    ''' <summary>
    ''' Hit-tests the right-click point. With no node under it, the default menu is left unchanged.
    ''' The clicked node becomes akutalnyNodes and the focused node, so that handlers reading either
    ''' one act on it.
    ''' </summary>
    Public Sub ZobrazPopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.PopupMenuShowingEventArgs)

        Dim ltree As TreeList = CType(sender, TreeList)

        odkazTreeList1 = BTreeList1

        HitInfol = ltree.CalcHitInfo(e.Point)

        If HitInfol.Node Is Nothing Then Exit Sub

        Dim OK As Boolean = False

        Dim lobraz As Bitmap = Nothing

        akutalnyNodes = HitInfol.Node

        ltree.SetFocusedNode(akutalnyNodes)

        Dim XXitem As DXMenuItem = Nothing

        Dim itemsList As TreeListMenu = e.Menu

        Dim lhandle As EventHandler

        ' All four items share ZbalTree as their handler. The Tag numbers 6, 7, 91 and 92 are what
        ' ZbalTree switches on, so both places must change together.
        lhandle = AddressOf ZbalTree

        XXitem = New DXMenuItem(BarButtonItemData1.Caption, lhandle)

        XXitem.Tag = 6

        XXitem.Image = BarButtonItemData1.Glyph

        itemsList.Items.Add(XXitem)

        XXitem = New DXMenuItem(BarButtonItemStlpce1.Caption, lhandle)

        XXitem.Tag = 7

        XXitem.Image = BarButtonItemStlpce1.Glyph

        itemsList.Items.Add(XXitem)

        XXitem = New DXMenuItem("Ukaž Hash konverzie", lhandle)

        XXitem.Tag = 91

        itemsList.Items.Add(XXitem)

        XXitem = New DXMenuItem("Vynutiť konverziu tejto tabuľky", lhandle)

        XXitem.Tag = 92

        itemsList.Items.Add(XXitem)

    End Sub

    ''' <summary>
    ''' Dispatches the context-menu items by their integer Tag. A Tag of Nothing or a number not
    ''' listed is ignored.
    ''' </summary>
    Public Overrides Sub ZbalTree(ByVal sender As Object, ByVal e As EventArgs)

        Dim x1Dxitem As DXMenuItem = CType(sender, DXMenuItem)

        If Not x1Dxitem.Tag Is Nothing Then

            Select Case CInt(x1Dxitem.Tag)

                Case 6

                    OtvorGrid()

                Case 7

                    SpravujStlpce()

                Case 91

                    dajHashTable(False)

                Case 92

                    dajHashTable(True)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Shows the structure hash of the right-clicked node's table in a message box. vynuluj comes
    ''' from the menu: False for item 91, True for item 92. Unlike OtvorGrid, the same-year case
    ''' passes this panel's Uow instead of Nothing.
    ''' </summary>
    Private Sub dajHashTable(ByVal vynuluj As Boolean)

        InicializujZoznam()

        If Not akutalnyNodes Is Nothing Then

            Dim lexpTabula As TriedaZoznamu = CType(akutalnyNodes.Tag, TriedaZoznamu)

            If Not lexpTabula Is Nothing Then

                Dim lrokString As String = CStr(BarEditItemRoky.EditValue)

                Dim lUow As UnitOfWorkSun

                If Not oAplikaciaData.ROT.AppRok.Rok.Equals(lrokString) Then

                    lUow = oAplikaciaData.SpolocneAppData.VytvorUOWPodlaRoka(Uow.AplikaciaData, lrokString, oAplikaciaData.ROT.Aplikacia, "1")

                Else

                    lUow = Uow

                End If

                Info.Oznam(New String() {lXpoTableHash.VratHash(lexpTabula.TypTable, vynuluj, lUow)})

            End If

        End If

    End Sub

    ''' <summary>
    ''' Refuses to run while UseResourceManager is on and shows four instruction lines instead.
    ''' Otherwise it loads each table's grid columns and sorts them by NasielvResource. A value of 0
    ''' lists the field under its type in the missing section. A value of -1 with a dxdKey is
    ''' checked in the resource manager and, if missing, appended to that resource XML. A value of
    ''' -1 without a key goes to the faulty list. Any other value is ignored.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDXDName.ItemClick

        If System.ComponentModel.DXDisplayNameAttribute.UseResourceManager Then

            Info.Oznam(New String() {My.Resources.Resources.Mate_zapnute_DXDisplayNameAttr, My.Resources.Resources.je_nutné_to_vypnut_UseResource, My.Resources.Resources.následne_chceck_for_EDIT_EcoSu, My.Resources.Resources.Potom_spustiť_tuto_voľbu_znova})

            Exit Sub

        End If

        Dim lnaz As String = "DXDisplayName.TXT"

        logWriter = My.Computer.FileSystem.OpenTextFileWriter(DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog) & lnaz, False)

        Dim collP As Collection = Nothing

        Dim lResourceRiadky As String = ""

        Dim lDataRiadky As String = ""

        Dim lNemajuDXChyba As String = ""

        Dim lNemajuDXDName As String = ""

        Dim novyStlpec As Boolean = False

        Dim resPathDXD As String = ""

        Dim resWriter As XmlDocument = Nothing

        Dim novyDXD As Boolean = False

        Dim reskey As String = ""

        Dim rootNode As XmlNode = Nothing

        Dim jeresource As Boolean = False

        Dim zaciatok As Boolean = True

        Dim typTable As Type

        For Each hod As DevExpress.XtraTreeList.Nodes.TreeListNode In BTreeList1.Nodes

            Dim lexpTabula As TriedaZoznamu = CType(hod.Tag, TriedaZoznamu)

            If lexpTabula Is Nothing Then Continue For

            typTable = lexpTabula.TypTable

            ' jeresource, zaciatok and novyStlpec are reset per table, so each section prints a
            ' table's full name only before its first listed field.
            collP = NacitanieStlpcov.GetObjectGridColumns(lexpTabula.TypTable, Nothing, oAplikaciaWin.AplikaciaData, False)

            novyStlpec = True

            jeresource = True

            zaciatok = True

            For Each hodto As XPOColumn In collP

                ' Fields without a name and the LogString field are never reported.
                If hodto.FieldName Is Nothing Then Continue For

                If hodto.FieldName.Equals("LogString") Then Continue For

                Select Case hodto.NasielvResource

                    Case 0

                        If jeresource Then lNemajuDXChyba = String.Concat(lNemajuDXChyba, vbCrLf, typTable.FullName.ToString(), vbCrLf)

                        lNemajuDXChyba = String.Concat(lNemajuDXChyba, "  ", hodto.FieldName, vbCrLf)

                        jeresource = False

                    Case -1

                        If zaciatok Then

                            reskey = String.Concat(typTable.FullName.ToString(), vbCrLf)

                            zaciatok = False

                        End If

                        reskey = String.Concat(reskey, "    ", hodto.FieldName)

                        resWriter = Nothing

                        resPathDXD = ""

                        If Not String.IsNullOrEmpty(hodto.dxdKey) Then

                            novyDXD = False

                            ' Resource files are opened only while fewer than three read-only
                            ' attempts were counted. resPathDXD is filled only when a file is
                            ' freshly loaded, so the file-path header is prefixed once per
                            ' resource.
                            If PocetPokusovReadOnly < 3 Then

                                resWriter = VratResourceWiter(hodto.ResourceName, resPathDXD)

                                If Not String.IsNullOrEmpty(resPathDXD) Then reskey = vbCrLf & " Resource subor: " & resPathDXD & vbCrLf & reskey

                            End If

                            If Not resWriter Is Nothing Then

                                ' An element is appended only when GetString returns Nothing for
                                ' the key. When the key already exists, novyDXD stays False.
                                Dim reskeyDxdName As String = oAplikaciaData.DxdResourceManager(hodto.ResourceName).GetString(hodto.dxdKey)

                                If reskeyDxdName Is Nothing Then

                                    If NajdenyRootNode.ContainsKey(hodto.ResourceName.ToLower) Then

                                        rootNode = NajdenyRootNode(hodto.ResourceName.ToLower)

                                    End If

                                    If Not rootNode Is Nothing Then

                                        ' Example: dxdKey "Nazov" in resource "FwDataRes" gives
                                        ' the key "NAZOV_fwdatares".
                                        Dim KlucRoot As String = String.Format("{0}_{1}", hodto.dxdKey.ToUpper(), hodto.ResourceName.ToLower())

                                        If Not PridanyNode.ContainsKey(KlucRoot) Then

                                            Dim ldxData As XmlElement = resWriter.CreateElement("data")

                                            ldxData.SetAttribute("name", hodto.dxdKey)

                                            ldxData.SetAttribute("xml:space", "preserve")

                                            Dim ldxValue As XmlElement = resWriter.CreateElement("value")

                                            ' The value falls back to the key text when dxdValue
                                            ' is Nothing.
                                            ldxValue.InnerText = IIf(hodto.dxdValue Is Nothing, hodto.dxdKey, hodto.dxdValue).ToString()

                                            ldxData.AppendChild(ldxValue)

                                            rootNode.AppendChild(ldxData)

                                            PridanyNode.Add(KlucRoot, ldxData)

                                            novyDXD = True

                                        Else

                                            ' A key already appended earlier in this run still
                                            ' counts as supplemented.
                                            novyDXD = True

                                        End If

                                    End If

                                End If

                            End If

                            reskey = String.Concat("   ", reskey, IIf(novyDXD, My.Resources.Resources._Doplnene, My.Resources.Resources._Chýba).ToString(), vbCrLf)

                            ' Case-sensitive: only the exact name FwDataRes goes to its own
                            ' section, and every other resource goes to the general list.
                            If hodto.ResourceName.Equals("FwDataRes") Then

                                lNemajuDXDName = String.Concat(lNemajuDXDName, reskey)

                            Else

                                lResourceRiadky = String.Concat(lResourceRiadky, reskey)

                            End If

                        Else

                            If novyStlpec Then

                                lDataRiadky = String.Concat(lDataRiadky, vbCrLf, typTable.FullName.ToString(), vbCrLf)

                                novyStlpec = False

                            End If

                            lDataRiadky = String.Concat(lDataRiadky, "  ", hodto.FieldName, "    " & vbCrLf)

                        End If

                End Select

            Next

            collP.Clear()

        Next

        ' Each cached document is written back to the path GetResourceName gives for its
        ' lower-cased key.
        For Each lPair As KeyValuePair(Of String, XmlDocument) In DictionaryResource

            resWriter = lPair.Value

            If Not resWriter Is Nothing Then

                Dim cescaResource As String = oAplikaciaData.GetResourceName(lPair.Key)

                resWriter.Save(cescaResource)

            End If

        Next

        ' The caches are cleared so that the next run reloads the files from disk.
        NajdenyRootNode.Clear()

        DictionaryResource.Clear()

        PridanyNode.Clear()

        ' Each section is written only when it has content, framed by its resource heading and a
        ' line of asterisks.
        If Not String.IsNullOrEmpty(lNemajuDXChyba) Then

            logWriter.WriteLine(My.Resources.Resources.Nemaju_DXDisplayName)

            logWriter.WriteLine(lNemajuDXChyba)

            logWriter.WriteLine("*******************************")

        End If

        If Not String.IsNullOrEmpty(lDataRiadky) Then

            logWriter.WriteLine(My.Resources.Resources.Chybne_DXDisplayName)

            logWriter.WriteLine(lDataRiadky)

            logWriter.WriteLine("*******************************")

        End If

        If Not String.IsNullOrEmpty(lNemajuDXDName) Then

            logWriter.WriteLine(My.Resources.Resources.Chýba_v_FwDataRes)

            logWriter.WriteLine(lNemajuDXDName)

            logWriter.WriteLine("*******************************")

        End If

        If Not String.IsNullOrEmpty(lResourceRiadky) Then

            logWriter.WriteLine(My.Resources.Resources.Chýba_v_EcoSunDataRes)

            logWriter.WriteLine(lResourceRiadky)

            logWriter.WriteLine("*******************************")

        End If

        logWriter.WriteLine("")

        logWriter.Close()

        logWriter = Nothing

        ' Opens the finished log with the program the shell associates with .txt files.
        Process.Start(CestaSuboruLog & lnaz)

    End Sub

    ''' <summary>
    ''' Returns the cached document for the lower-cased name. Otherwise it checks the file through
    ''' Subory.JeSuborReadOnly. If the file is writable, it loads the file, caches the document and
    ''' its first "root" element, and sets resPath. A read-only or non-working file returns Nothing.
    ''' resPath is left untouched for cached hits.
    ''' </summary>
    Public Function VratResourceWiter(ByVal presName As String, ByRef resPath As String) As XmlDocument

        presName = presName.ToLower()

        If DictionaryResource.ContainsKey(presName) Then

            Return DictionaryResource(presName)

        Else

            Dim xxresPath As String = oAplikaciaData.GetResourceName(presName)

            Dim lReadOnly As Subory.eTypReadOnly = Subory.JeSuborReadOnly(xxresPath)

            Select Case lReadOnly

                ' Read-only: the first two hits prompt to remove the lock and increment the
                ' counter, then fall through to Nothing. Later hits only show the notice.
                Case Subory.eTypReadOnly.readonly_

                    ' nemozem napcuvat do suborra

                    If PocetPokusovReadOnly >= 2 Then

                        Info.Oznam(New String() {String.Format(My.Resources.Resources.Nebudem_zapisovať_do_resource_, vbCrLf, xxresPath)})

                        Return Nothing

                    Else

                        Info.OznamSourcesafe(1, xxresPath, My.Resources.Resources.Skúste_odstrániť_zámok_ReadOnl)

                        PocetPokusovReadOnly = PocetPokusovReadOnly + 1

                    End If

                Case Subory.eTypReadOnly.nefunguje

                    Return Nothing

                Case Subory.eTypReadOnly.nazapisovanie

                    Dim docum As New XmlDocument

                    docum.Load(xxresPath)

                    resPath = xxresPath

                    Dim rootNod As XmlNode = docum.GetElementsByTagName("root").Item(0)

                    NajdenyRootNode.Add(presName, rootNod)

                    DictionaryResource.Add(presName, docum)

                    Return DictionaryResource(presName)

            End Select

            Return Nothing

        End If

    End Function

    Private Function DjaXMLRiadok(ByVal klucik As String, ByVal hodnota2 As String) As String

        Dim text As String = "  <data name=""" & klucik & """ xml:space=""preserve"">" & vbCrLf

        text = text & "    <value>" & hodnota2 & "</value>" & vbCrLf

        text = text & "  </data>    " & vbCrLf

        Return text

    End Function

    ''' <summary>
    ''' Runs the conversion of the old SDF to the new format and reports the resulting
    ''' PommSDFDeafult value.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovaSDF.ItemClick

        Dim xspravab As New SpravaDefaultDatabazy(oAplikaciaData)

        xspravab.prelozZStarejSDFdoNovejSDC()

        Info.Oznam(New String() {My.Resources.Resources.Nova_SDF_je_tu, xspravab.PommSDFDeafult})

        xspravab = Nothing

    End Sub

    ''' <summary>
    ''' Shows the generated SQL SELECT for the focused table. It does not call InicializujZoznam, so
    ''' before the first load the Tag is empty and nothing is shown.
    ''' </summary>
    Private Sub BarButtonItemSQL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSQL.ItemClick

        Dim focNode As DevExpress.XtraTreeList.Nodes.TreeListNode = BTreeList1.FocusedNode

        If Not focNode Is Nothing Then

            Dim lexpTabula As TriedaZoznamu = CType(focNode.Tag, TriedaZoznamu)

            If Not lexpTabula Is Nothing Then

                Dim ll As New SqlSelectHelper(oAplikaciaData)

                Dim textSQL As String = ll.SQLSelect(lexpTabula.TypTable, Nothing, Nothing, False, True, True)

                Info.ZobrazitText("SQL select", textSQL, True, True)

            End If

        End If

    End Sub

    ''' <summary>
    ''' For each resolved table, it looks for the file cestaDC &amp; "DC_" &amp; type Name &amp;
    ''' ".xml" and for tZoznamStlpcov rows with Tabulka equal to the type's full name in the default
    ''' database. No file means missing DC. With a file, 0 rows means missing SDF, more than 1 means
    ''' duplicate, and exactly 1 is correct.
    ''' </summary>
    Private Sub BarButtonItemKontrolaDC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaDC.ItemClick

        Dim lnaz As String = "KontrolaDC.txt"

        Dim lexpTabula As TriedaZoznamu

        Dim strmFNdc As String = ""

        logWriter = My.Computer.FileSystem.OpenTextFileWriter(DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog) & lnaz, False)

        Dim cestaDC As String

        cestaDC = oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.DC, EnumDefDir.Standard)

        Dim spravaD As New SpravaDefaultDatabazy(oAplikaciaData)

        Dim listTabDef As XPCollection(Of tZoznamStlpcov) = Nothing

        Dim lzoznamTabDef As tZoznamStlpcov

        Dim lNeexistujDC As New System.Text.StringBuilder

        Dim lNeexistujSDF As New System.Text.StringBuilder

        Dim lDuplicitySDF As New System.Text.StringBuilder

        Dim lKorekttne As New System.Text.StringBuilder

        Dim kratkaVerzia As String = ""

        Dim velkostSDF As String

        Dim listoKOntrolu As XPCollection(Of tZoznamStlpcov) = Nothing

        For Each hod As DevExpress.XtraTreeList.Nodes.TreeListNode In BTreeList1.Nodes

            lexpTabula = CType(hod.Tag, TriedaZoznamu)

            If lexpTabula Is Nothing Then Continue For

            listTabDef = New XPCollection(Of tZoznamStlpcov)(spravaD.DefaultUow, CriteriaOperator.Parse("Tabulka = ?", lexpTabula.TypTable.FullName))

            Dim riadokSDF As String

            ' The third placeholder is empty, so the name is just DC_ + Name + .xml.
            strmFNdc = String.Format("{0}DC_{1}{2}.xml", cestaDC, lexpTabula.TypTable.Name, "")

            If Not My.Computer.FileSystem.FileExists(strmFNdc) Then

                lNeexistujDC.AppendLine(lexpTabula.TypTable.Name)

            Else

                Dim suborInfo As New System.IO.FileInfo(strmFNdc)

                ' Math.Round uses banker's rounding: 5,120 bytes gives 5 kB, and 2,560 bytes (2.5)
                ' gives 2 kB.
                velkostSDF = String.Format("DC: {0} kB", Math.Round(suborInfo.Length / 1024, 0))

                If listTabDef.Count = 0 Then

                    riadokSDF = ("SDF: -")

                    lNeexistujSDF.AppendLine(String.Format("{0}, {1}", lexpTabula.TypTable.Name, velkostSDF))

                ElseIf listTabDef.Count > 1 Then

                    ' Among duplicates, only definitions with zero columns are gathered, into one
                    ' collection created on first need.
                    For Each lp As tZoznamStlpcov In listTabDef

                        If lp.Stlpce.Count = 0 Then

                            If listoKOntrolu Is Nothing Then

                                listoKOntrolu = New XPCollection(Of tZoznamStlpcov)(spravaD.DefaultUow, False)

                            End If

                            listoKOntrolu.Add(lp)

                        End If

                    Next

                    riadokSDF = String.Format("SDF: DZ ({0})", listTabDef.Count)

                    lDuplicitySDF.AppendLine(String.Format("{0} ({1})", lexpTabula.TypTable.Name, listTabDef.Count))

                Else

                    lzoznamTabDef = listTabDef(0)

                    riadokSDF = String.Format("SDF: {0}", lzoznamTabDef.Stlpce.Count)

                    ' Example: a single definition with 25 columns is written as "*Name, SDF: 25,
                    ' DC: n kB", while one with 20 columns gets no asterisk.
                    If lzoznamTabDef.Stlpce.Count > 20 Then

                        kratkaVerzia = "*"

                    Else

                        kratkaVerzia = ""

                    End If

                    lKorekttne.AppendLine(String.Format("{3}{0}, {1}, {2}", lexpTabula.TypTable.Name, riadokSDF, velkostSDF, kratkaVerzia))

                End If

            End If

        Next

        ' Deletes the gathered zero-column duplicates from the default database and commits.
        spravaD.DefaultUow.Delete(listoKOntrolu)

        spravaD.DefaultUow.CommitChanges()

        ' All four sections are always written, even when empty.
        logWriter.WriteLine()

        logWriter.WriteLine(My.Resources.Resources.Chýba_DC)

        logWriter.WriteLine("---------")

        logWriter.WriteLine(lNeexistujDC)

        logWriter.WriteLine()

        logWriter.WriteLine(My.Resources.Resources.Chýba_SDF)

        logWriter.WriteLine("----------")

        logWriter.WriteLine(lNeexistujSDF)

        logWriter.WriteLine()

        logWriter.WriteLine(My.Resources.Resources.Duplicita_SDF)

        logWriter.WriteLine("--------------")

        logWriter.WriteLine(lDuplicitySDF)

        logWriter.WriteLine()

        logWriter.WriteLine(My.Resources.Resources.Korektné)

        logWriter.WriteLine("---------")

        logWriter.WriteLine(lKorekttne)

        logWriter.Close()

        logWriter = Nothing

        Process.Start(CestaSuboruLog & lnaz)

    End Sub

    ''' <summary>
    ''' Recounts every resolved, persistent table with Count() through Uow, stores the count and the
    ''' JeRocna flag on its row, commits and reloads. Rows with no class info or a non-persistent
    ''' class are skipped. Example: tables with 100 and 250 rows give a total of 350.
    ''' </summary>
    Private Sub BarButtonItemRunRowCount_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRunRowCount.ItemClick

        InicializujZoznam()

        SpolFun.WaitForStartApp(True, "PS", "ČP", lparenform, Nothing, False)

        Dim pocetZaz As Integer

        Dim lexpTabula As TriedaZoznamu

        CelkoPocRiadkov = 0

        For Each hod As DevExpress.XtraTreeList.Nodes.TreeListNode In BTreeList1.Nodes

            Dim lrow As Object

            lrow = BTreeList1.GetRow(hod.Id)

            If Not lrow Is Nothing AndAlso TypeOf lrow Is tZoznamTabuliek Then

                lexpTabula = CType(hod.Tag, TriedaZoznamu)

                If lexpTabula Is Nothing Then Continue For

                Dim l_tZoznamTabuliek As tZoznamTabuliek = CType(lrow, tZoznamTabuliek)

                If If(l_tZoznamTabuliek.DajClassInfoTabulky()?.IsPersistent, False) Then

                    pocetZaz = CInt(Uow.Evaluate(lexpTabula.TypTable, CriteriaOperator.Parse("Count()"), Nothing))

                    l_tZoznamTabuliek.PocetZaznamov = pocetZaz

                    CelkoPocRiadkov = CelkoPocRiadkov + pocetZaz

                    l_tZoznamTabuliek.JeRocna = Uow.AplikaciaData.SpolocneAppData.JeRocna(l_tZoznamTabuliek.DajClassInfoTabulky())

                End If

            End If

        Next

        Uow.CommitChanges()

        CType(BTreeList1.DataSource, XPServerCollectionSourceSun).Reload()

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        ObnovStatusBar()

    End Sub

    ''' <summary>
    ''' Refreshes the stored structure hash through the helper. It is not tied to Disposed, so the
    ''' owner must call it.
    ''' </summary>
    Public Sub close()

        lXpoTableHash.AktualizujStrukturuHash()

    End Sub

    Private Sub BTreeList1_SelectionChanged(sender As Object, e As EventArgs) Handles BTreeList1.SelectionChanged

        ObnovStatusBar()

    End Sub

    Private Sub GridView_Layout(sender As Object, e As EventArgs) Handles BTreeList1.Layout

        ObnovStatusBar()

    End Sub

    Private Sub BarButtonItemVycistitOasis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVycistitOasis.ItemClick

    End Sub

    Private Sub BarButtonItemVycistitPu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVycistitPu.ItemClick

    End Sub
End Class
