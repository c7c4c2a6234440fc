Imports System.IO
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Konštanty
Imports Microsoft.Win32
Imports ObneDor.Fw.Data

Partial Public Class uPanelGridFile
    Inherits uPanelGrid

    Public op As New OtvorPrilohu(Me)
    Public pp As New PridajPrilohu(Me)

    Public Event PridanaPriloha(ByVal lpriloha As tPrilohaNpBase)

    Protected WithEvents PomObj As New OdkladaciObjektPanelFile

    Protected CriteriaSpojene As CriteriaOperator

    Private SuboryNacitane As Boolean = False

    Private Const DragAndDropZdrojParam As String = "ZdrojOdkialPotiahnute"
    Private tempDraggedFiles As New List(Of String)

    Private Cestasablon As String

    Public Overrides Property jePrezeraciMod() As Boolean
        Get
            Return MyBase.jePrezeraciMod
        End Get
        Set(ByVal value As Boolean)
            MyBase.jePrezeraciMod = value
            ' The add-file drop-down follows view mode, so viewing always disables adding.
            BarButtonItemDropPridajSubor.Enabled = Not value
        End Set
    End Property

    Private ReadOnly Property IdPanelu As String
        Get
            ' Composite identity for drag and drop. Any parent that is Nothing leaves an empty
            ' segment, so two panels count as one only when every listed part matches.
            Return $"{Name}-{Parent?.Name}-{GridID}-{lpanelName}-{ParentbXtraForm?.Name}-{ParentForm?.Name}-{ParentForm1?.Name}-{ParentObject?.Oid}-{ParentPanel?.Name}"
        End Get
    End Property

    Public Sub JePridanaPriloha(ByVal lpriloha As tPrilohaNpBase)
        RaiseEvent PridanaPriloha(lpriloha)
    End Sub

    Public Sub New()
        InitializeComponent()

        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        PridajPolozkyNaHlavnyBar(BarSubor, 1)
        BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

    Public Overridable Function VytvorPrilohu() As tPrilohaNpBase
        ' ObjectType must derive from tPrilohaNpBase and have a constructor that takes the unit of
        ' work, or this call throws.
        Return DirectCast(Activator.CreateInstance(ObjectType, Me.Uow), tPrilohaNpBase)
    End Function


    Private Sub uPanelGridFile_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Exit Sub
        _ParentForm1 = Nothing

        'unsubscribe 4 making app more GC friendly  
        PomObj = Nothing
        RemoveHandler PoInitPanelu, AddressOf uPanelGridFile_PoInitPanelu

        'GC garbage collector
        op = Nothing
        pp = Nothing

    End Sub

    Public ReadOnly Property HlavnyPanel() As Boolean
        Get
            Return Rezim = ePanelRezim.Vyber Or Rezim = ePanelRezim.Parent
        End Get
    End Property

    Private Sub uPanelGridFile_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        AddIconColumn("Ikona")

        PovolDragDropNaPaneli = True
        SpolFun.ShowWindow(SpolFun.GetConsoleWindow(), 1)
        ' The menu entries are built once, even if PoInitPanelu runs again.
        If Not SuboryNacitane Then PridajMenuPolozkyPreNoveSubory()
        AddHandler Me.GridControl.KeyDown, New KeyEventHandler(AddressOf GridControl_KeyDown)

        If Rezim = ePanelRezim.ChildEdit Or Rezim = ePanelRezim.ChildPanel Then
            ' The preview is offered only for child panels bound to an XPCollectionSun.
            If Me.GridControl.MainView.DataSource IsNot Nothing AndAlso TypeOf Me.GridControl.MainView.DataSource Is XPCollectionSun Then
                BarButtonItemNahlad.Visibility = BarItemVisibility.Always
            End If
        End If
    End Sub

    Private Sub PridajMenuPolozkyPreNoveSubory()

        ' Walking backwards and always inserting before the current first link keeps BarSubor's
        ' order at the top of the grid popup. For links A, B, C: C goes first, then B before C,
        ' then A before B, which gives A, B, C.
        For i As Integer = BarSubor.ItemLinks.Count - 1 To 0 Step -1
            BPopupMenuGrid.InsertItem(BPopupMenuGrid.ItemLinks(0), BarSubor.ItemLinks(i).Item)
        Next

        Dim pouziStandartSablony As Boolean = False

        If oAplikaciaData.SpolocneAppData.Pravnik Or oAplikaciaData.SpolocneAppData.Bukna Then

            ' The server template folder is used only for Pravnik or Bukna, and only when it
            ' exists. Otherwise the local folder is used.
            Cestasablon = Retazce.AddBs(oAplikaciaData.Cesty.DefaultDir(cesty.eTypDefault.Other, EnumDefDir.Server)) & "\Prílohy"

            If My.Computer.FileSystem.DirectoryExists(Cestasablon) Then
                pouziStandartSablony = True
            End If

        End If


        If Not pouziStandartSablony Then
            Cestasablon = Retazce.AddBs(oAplikaciaData.Cesty.DefaultDir(cesty.eTypDefault.Other, EnumDefDir.Local)) & "\Prílohy"

            ' LCID 1033 is en-US, which switches to the EN subfolder.
            If My.Application.Culture.LCID = 1033 Then Cestasablon = IO.Path.Combine(Cestasablon, "EN")

            ' Without a local template folder, the user template entry further down is not added
            ' either.
            If Not My.Computer.FileSystem.DirectoryExists(Cestasablon) Then Exit Sub
        End If

        'add files to menu
        prvenacitanie = True
        NacitajSubory(Cestasablon, BPopupMenuPridajSubor.ItemLinks, False, 0)
        prvenacitanie = False

        Dim vCesta As String = oAplikaciaData.NastaveniaFw.Global.PrilohySablonyAdresar
        If Not String.IsNullOrEmpty(vCesta) Then

            Dim di As New IO.DirectoryInfo(vCesta)

            Dim vbPop As New DevExpress.XtraBars.BarSubItem

            vbPop.Name = "Sablony"
            vbPop.Caption = My.Resources.Užívateľské_šablóny

            vbPop.Glyph = My.Resources.directories
            vbPop.Tag = vCesta

            ' A configured folder that is missing is still listed, but disabled.
            If Not di.Exists Then vbPop.Enabled = False

            BPopupMenuPridajSubor.ItemLinks.Add(vbPop)

            ' Double-click opens the folder through the shell. A press loads its contents into the
            ' submenu.
            AddHandler vbPop.ItemDoubleClick, AddressOf DobleClick
            AddHandler vbPop.ItemPress, AddressOf AdresarClick

        End If
        SuboryNacitane = True
    End Sub

    Private Sub AdresarClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Dim bb As DevExpress.XtraBars.BarSubItem = CType(e.Item, DevExpress.XtraBars.BarSubItem)

        ' Only the first press loads the folder. After that the submenu has links and later
        ' presses do nothing here.
        If bb.ItemLinks.Count = 0 Then
            BPopupMenuPridajSubor.BeginUpdate()
            'nacitaj obsah po kliknuti
            maxUrovenVnorenia = 2
            NacitajSubory(e.Item.Tag.ToString, bb.ItemLinks, True, 0)

            RemoveHandler e.Item.ItemClick, AddressOf AdresarClick
            AddHandler e.Item.ItemDoubleClick, AddressOf DobleClick

            ' The caption becomes the last path segment, for example C:\Sablony\Zmluvy gives
            ' Zmluvy. A Tag ending in a backslash gives an empty caption.
            Dim arr() As String = Split(e.Item.Tag.ToString, "\")
            e.Item.Caption = arr(arr.Length - 1)

            e.Item.Glyph = My.Resources.directories

            bb.Reset()
            e.Item.Refresh()
            BPopupMenuPridajSubor.EndUpdate()

            ' Raises the click again so the submenu, now filled, opens without the user pressing
            ' again.
            e.Item.PerformClick()
        End If
    End Sub

    Public Event HighlightedLinkChanged()
    Dim prvenacitanie As Boolean = False
    Dim maxUrovenVnorenia As Integer = 1

    Private Function NacitajAdresare(ByVal CestaAdresara As String, ByVal bPopupMenuPridajSubor As BarItemLinkCollection, ByVal rekurzivne As Boolean, ByVal urovenVnorenia As Integer) As Boolean
        CestaAdresara = Retazce.AddBs(CestaAdresara)

        Dim adr As New IO.DirectoryInfo(CestaAdresara)

        Dim ArrayAdresarov() As IO.DirectoryInfo = adr.GetDirectories("*.*")
        Dim bb As DevExpress.XtraBars.BarSubItem, li As DevExpress.XtraBars.BarItemLink, suborNacitany As Boolean = False


        For i As Integer = 0 To ArrayAdresarov.Length - 1
            ' The EN folder holds the English template set (see the LCID check), so it is never
            ' listed as an ordinary subfolder.
            If ArrayAdresarov(i).Name = "EN" Then Continue For

            bb = New DevExpress.XtraBars.BarSubItem
            bb.Name = "bbi" & i.ToString

            bb.Tag = ArrayAdresarov(i).FullName

            ' Not binds tighter than And, and And tighter than Or, so this reads (Not rekurzivne
            ' And Not prvenacitanie) Or urovenVnorenia = maxUrovenVnorenia. Such a folder is shown
            ' gray and is filled only when it is clicked; any other folder opens in Explorer on
            ' double-click.
            If Not rekurzivne And Not prvenacitanie Or urovenVnorenia = maxUrovenVnorenia Then
                bb.Glyph = My.Resources.directoriesGray
                AddHandler bb.ItemClick, AddressOf AdresarClick
                bb.Caption = My.Resources._Obsah_až_po_dvojkliku & ArrayAdresarov(i).Name
            Else
                bb.Caption = ArrayAdresarov(i).Name

                bb.Glyph = My.Resources.directories
                AddHandler bb.ItemDoubleClick, AddressOf DobleClick
            End If

            ' The second argument starts a new group, which puts a separator before the first
            ' folder.
            li = bPopupMenuPridajSubor.Add(bb, i = 0)
            suborNacitany = True
            If rekurzivne Then
                ' Depth limit. With maxUrovenVnorenia = 1, a folder at level 0 gets its children
                ' loaded at level 1, and the folders at level 1 become gray, click-to-load
                ' entries.
                If Not urovenVnorenia + 1 > maxUrovenVnorenia Then
                    suborNacitany = NacitajSubory(Retazce.AddBs(CestaAdresara) & ArrayAdresarov(i).Name & "\", CType(bb, DevExpress.XtraBars.BarCustomContainerItem).ItemLinks, rekurzivne, urovenVnorenia + 1)
                End If
            End If
        Next
        Return suborNacitany
    End Function

    Private Function NacitajSubory(ByVal CestaAdresara As String, ByVal bPopupMenuPridajSubor As BarItemLinkCollection, ByVal rekurzivne As Boolean, ByVal urovenVnorenia As Integer) As Boolean
        CestaAdresara = Retazce.AddBs(CestaAdresara)
        Dim adr As New IO.DirectoryInfo(CestaAdresara)
        If Not adr.Exists Then Return False

        Dim SuborArray() As IO.FileInfo

        Try
            SuborArray = adr.GetFiles("*.*")
        Catch ex As Exception
            Return False
        End Try

        Dim bb As DevExpress.XtraBars.BarButtonItem, li As DevExpress.XtraBars.BarItemLink, bSuborNacitany As Boolean = False
        Dim zaciatok As Boolean = True
        For i As Integer = 0 To SuborArray.Length - 1
            ' These extensions are never offered as templates. The comparison is exact, so .xlsx,
            ' .docx and .pptx still appear.
            If SuborArray(i).Extension.ToLower = ".xls" Or SuborArray(i).Extension.ToLower = ".doc" Or SuborArray(i).Extension.ToLower = ".ppt" Then Continue For

            ' A read-only template has the flag cleared first. If that fails, the file is left out
            ' of the menu.
            If SuborArray(i).IsReadOnly Then
                Try
                    SuborArray(i).IsReadOnly = False
                Catch exc As Exception
                    Continue For
                End Try
            End If

            bb = New DevExpress.XtraBars.BarButtonItem
            bb.Name = "bbi" & i.ToString
            bb.Caption = SuborArray(i).Name
            AddHandler bb.ItemClick, AddressOf NovySuborClick
            ' zaciatok puts a separator only before the first file of this folder.
            li = bPopupMenuPridajSubor.Add(bb, zaciatok)
            bb.Glyph = Subory.TypSuboruIkona(SuborArray(i).Extension)
            bb.Tag = SuborArray(i).FullName
            bSuborNacitany = True
            zaciatok = False
        Next
        bSuborNacitany = NacitajAdresare(CestaAdresara, bPopupMenuPridajSubor, rekurzivne, urovenVnorenia)
        Return bSuborNacitany
    End Function

    Private Sub DobleClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Dim bp As BarItem
        bp = e.Item
        If bp.Tag Is Nothing Then Exit Sub
        ' The shell opens the path, so a folder opens in Explorer and a file opens in its
        ' associated program.
        Process.Start(bp.Tag.ToString)
    End Sub

    Private Sub NovySuborClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Dim lPriloha As tPrilohaNpBase
        lPriloha = pp.UrobPrilohuZoSuboru(e.Item.Tag.ToString, "", Date.MinValue, False, False, False)
        If lPriloha Is Nothing Then Exit Sub
        Dim lfi As New IO.FileInfo(e.Item.Tag.ToString)

        ' In ChildEdit mode the new attachment is not committed here. In grid form modes it is
        ' committed, the grid is refreshed and the object is fetched again from Uow before it is
        ' described and opened.
        If IsInGridForm Then
            Uow.CommitChanges()
            RefreshGrid()
            lPriloha = CType(Uow.GetObjectByOid(lPriloha), tPrilohaNpBase)
        End If
        pp.PopisPrilohu(True, lPriloha)
        op.jp(lPriloha, False)
    End Sub



    Public ReadOnly Property IsInGridForm() As Boolean
        Get
            Return Rezim = ePanelRezim.Vyber Or Rezim = ePanelRezim.Parent Or Rezim = ePanelRezim.ChildPanel
        End Get
    End Property

    Private _ParentForm1 As Form

    ''' <summary>
    ''' tato hodnota je v panely inicializovana. 
    ''' </summary>
    Public Overloads Property ParentForm1 As Form
        Get
            If _ParentForm1 IsNot Nothing Then
                Return _ParentForm1
            Else
                Return MyBase.ParentForm
            End If
        End Get
        Set(value As Form)
            _ParentForm1 = value
        End Set
    End Property
    Private Sub BarButtonItemPridajSubor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridajSubor.ItemClick
        pp.jo("", False, "", False)
    End Sub

    Private Sub BarButtonItemSuborPopis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSuborPopis.ItemClick
        pp.PopisPrilohu(False, Nothing)
    End Sub

    Private Sub BarButtonItemOtvorSubor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOtvorSubor.ItemClick
        op.jp(False)
    End Sub


    Private Sub BarButtonItemSuborDoSchranky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSuborDoSchranky.ItemClick
        op.KopirujSuboryDoSchranky()
    End Sub

    Private Sub BarButtonItemSuborZoSchranky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSuborZoSchranky.ItemClick
        If jePrezeraciMod Then Exit Sub
        pp.VlozSuborZoSchranky()
    End Sub


    Protected Overrides Sub GridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pntControl As Point = DirectCast(GridControl, Control).PointToClient(MousePosition)
        Dim ghinfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(pntControl)
        ' A double-click on a row opens the attachment. On empty space it adds a file, unless
        ' NechcemNovyDvojklik is set.
        If ghinfo.InRow Then
            op.jp(False)
            Exit Sub
        End If

        If Not NechcemNovyDvojklik Then
            pp.jo("", False, "", False)
        End If
    End Sub

    Private Sub GridControl_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles GridControl.DragDrop
        If jePrezeraciMod Then Exit Sub
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then


            ' A drag that started in this same panel carries its IdPanelu, and it is ignored here
            ' so that dragging a row out and back in does not add the file a second time.
            If e.Data.GetDataPresent(DragAndDropZdrojParam) Then
                Dim zdrojPanela As String = e.Data.GetData(DragAndDropZdrojParam)
                If zdrojPanela = Me.IdPanelu Then
                    Exit Sub
                End If
            End If

            Dim myFiles() As String = e.Data.GetData(DataFormats.FileDrop)
            'na zaciatok: Dragdrop funkcia
            If myFiles.Length > 0 Then pp.DragDropPriloha(e, myFiles)

        Else

            ' Data in a format other than a file list is handed over with no file names.
            pp.DragDropPriloha(e, Nothing)
        End If
    End Sub

    Private Sub GridControl_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles GridControl.DragEnter
        If jePrezeraciMod Then Exit Sub
        pp.DragEnterPriloha(e)
    End Sub


    Private Function GridContainsFile(ByVal fileName As String) As Boolean

        Dim objData As Object = Me.GridControl.DataSource

        ' A server-mode source cannot be enumerated here, so it always reports no match. Other
        ' sources compare NazovSuboru case-insensitively.
        If TypeOf (objData) Is XPServerCollectionSourceSun Then
            Return False
        Else

            For Each poloz As Object In objData
                Dim lPriloha As tPrilohaNpBase = TryCast(poloz, tPrilohaNpBase)
                If Not lPriloha Is Nothing Then
                    If String.Equals(lPriloha.NazovSuboru, fileName, StringComparison.OrdinalIgnoreCase) Then
                        Return True
                    End If
                End If
            Next
            Return False
        End If

    End Function

    Private Sub BarButtonItemKoniec_ItemClick(sender As Object, e As ItemClickEventArgs)
        ParentForm1.Close()
    End Sub

    Private Sub BarButtonItemSablonyVlozit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSablonyVlozit.ItemClick
        pp.PridajPrilohuZoSablony()
    End Sub


    Private Sub BarButtonItemSablonyVlozitZlucit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSablonyVlozitZlucit.ItemClick
        pp.PridajPrilohuZoSablonyZlucit()
    End Sub

    Private Sub BarButtonItemSablonyVykonat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSablonyVykonat.ItemClick
        PrilohuZlucitOtvorit()
    End Sub

    Private Sub BarButtonItemSablonyPriloha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSablonyPriloha.ItemClick
        PrilohuZlucitPoslat(False)
    End Sub

    Private Sub BarButtonItemOdkaz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdkaz.ItemClick
        pp.PridajPrilohuAkoOdkaz(False, "", False, "")
    End Sub


    Private Sub BarButtonItemOdkazFolder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdkazFolder.ItemClick
        pp.PridajPrilohuAkoOdkaz(True, "", False, "")
    End Sub


    ''' <summary>
    ''' Empty here, and derived panels supply the behavior. The same holds for PrilohuZlucitPoslat
    ''' and PosliPrilohuAkoMail.
    ''' </summary>
    Public Overridable Sub PrilohuZlucitOtvorit()

    End Sub

    Public Overridable Sub PrilohuZlucitPoslat(ByVal CrmOknom As Boolean)
    End Sub

    Public Overridable Sub PosliPrilohuAkoMail(ByVal SkrytaKopia As Boolean, ByVal CrmOknom As Boolean)
    End Sub

    Public Overrides Sub VytvorMail(ByVal Bcc As Boolean, ByVal CrmOknom As Boolean)
        PosliPrilohuAkoMail(False, CrmOknom)
    End Sub

    Private Sub BarButtonItemAkoSkrytuKopiu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAkoSkrytuKopiu.ItemClick
        PosliPrilohuAkoMail(True, False)
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1A.ItemClick
        PosliPrilohuAkoMail(True, True)
    End Sub


    Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        'DO NOTHING - override (because of compiler) 
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    ''' <summary>
    ''' Only the main panel saves the range choice, and only when a file name is given. An empty
    ''' selection is not written.
    ''' </summary>
    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        If Not HlavnyPanel Then Exit Sub

        MyBase.SaveControls(AkySubor)
        If Not String.IsNullOrEmpty(AkySubor) Then
            Me.PomObj.Subor = AkySubor
            If BarEditItemRozsah.EditValue IsNot Nothing Then Me.PomObj.Rozsah = BarEditItemRozsah.EditValue.ToString
            Me.PomObj.Uloz()
        End If
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        'DO NOTHING - override (because of compiler) 
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    Dim superTip As DevExpress.Utils.SuperToolTip

    Private Sub GridView_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridControl.MouseMove
        ' The drag starts on the first mouse move with the left button down over a row. There is
        ' no drag distance threshold.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))
            If hitInfo.InRow AndAlso Not hitInfo.InColumn AndAlso Not hitInfo.InColumnPanel Then
                Dim dragPoint As Point = MousePosition

                StartFileDrag()
            End If
        End If
    End Sub


    Private Sub StartFileDrag()
        Dim selectedRows As Integer() = GridView.GetSelectedRows()
        If selectedRows Is Nothing OrElse selectedRows.Length = 0 Then Return

        ' The list is rebuilt on every drag, so the numbering starts again from the plain name
        ' each time.
        tempDraggedFiles.Clear()

        For Each rowHandle As Integer In selectedRows
            Dim priloha As tPrilohaNpBase = TryCast(GridView.GetRow(rowHandle), tPrilohaNpBase)
            If priloha IsNot Nothing Then
                ' Attachments with no Data are left out of the drag. A drag in which none has data
                ' never starts.
                If priloha.Data IsNot Nothing Then
                    Dim originalFileName As String = If(String.IsNullOrEmpty(priloha.NazovSuboru), "", Path.GetFileName(priloha.NazovSuboru))
                    ' An attachment with no file name is still dragged, under a random GUID name
                    ' with a .bin extension.
                    If String.IsNullOrEmpty(originalFileName) Then originalFileName = Guid.NewGuid().ToString() & ".bin"

                    Dim tempFolder As String = Path.GetTempPath()
                    Dim fileNameWithoutExt As String = Path.GetFileNameWithoutExtension(originalFileName)
                    Dim extension As String = Path.GetExtension(originalFileName)

                    Dim fileNameToSave As String = originalFileName
                    Dim fullTempPath As String = Path.Combine(tempFolder, fileNameToSave)

                    ' Only names inside this one drag are checked for clashes. Three attachments
                    ' named a.pdf are saved as a.pdf, a(1).pdf and a(2).pdf in the temp folder.
                    Dim i As Integer = 1
                    While tempDraggedFiles.Contains(fullTempPath)
                        fileNameToSave = $"{fileNameWithoutExt}({i}){extension}"
                        fullTempPath = Path.Combine(tempFolder, fileNameToSave)
                        i += 1
                    End While

                    Try
                        Subory.StrToFile(priloha.Data, fullTempPath, False)
                        tempDraggedFiles.Add(fullTempPath)
                    Catch ex As Exception
                        Throw
                    End Try
                End If
            End If
        Next

        If tempDraggedFiles.Count > 0 Then
            Dim data As New DataObject(DataFormats.FileDrop, tempDraggedFiles.ToArray())
            ' Lets GridControl_DragDrop recognise a drop coming from this same panel.
            data.SetData(DragAndDropZdrojParam, Me.IdPanelu)
            Me.DoDragDrop(data, DragDropEffects.Copy)
        End If
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        If Not HlavnyPanel Then Exit Sub

        MyBase.RestoreControls(AkySubor)
        If Not String.IsNullOrEmpty(AkySubor) Then
            Me.PomObj.Subor = AkySubor

            ' The range is restored only when the saved file exists. A missing value falls back to
            ' the first item, and then the filter is applied.
            If My.Computer.FileSystem.FileExists(Me.PomObj.Subor) Then
                Me.PomObj.Nacitaj()
                BarEditItemRozsah.EditValue = Me.PomObj.Rozsah
                NastavCriteria(BarEditItemRozsah.EditValue)
                CheckCriteria()
                NastavCriteriaPanelu()
            End If


        End If
    End Sub

    Private Sub CheckCriteria()
        ' Setting EditValue raises BarEditItemRozsah_EditValueChanged, which sets the criteria and
        ' applies them again.
        If BarEditItemRozsah.EditValue Is Nothing Then BarEditItemRozsah.EditValue = RepositoryItemComboBoxVyber.Items(0)
    End Sub

    Private Sub NastavCriteria(ByVal EditValue As Object)
        CriteriaSpojene = Nothing
        If EditValue IsNot Nothing Then
            ' Items(0) limits the grid to rows with VolnyDokument = True. Items(1), or no value at
            ' all, leaves CriteriaSpojene as Nothing, which means no filter.
            If EditValue = RepositoryItemComboBoxVyber.Items(0) Then
                CriteriaSpojene = CriteriaOperator.Parse("VolnyDokument=?", True)
            ElseIf EditValue = RepositoryItemComboBoxVyber.Items(1) Then
                CriteriaSpojene = Nothing
            End If
        End If
    End Sub

    Protected Overridable Sub NastavCriteriaPanelu()

        If Not HlavnyPanel Then Exit Sub

        ' Only a server-mode source receives the range filter. Any other data source is not
        ' filtered by BarEditItemRozsah.
        If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then

            Dim Web_XPServerCollectionSource As XPServerCollectionSourceSun = DirectCast(Me.DataSource, XPServerCollectionSourceSun)
            Web_XPServerCollectionSource.FixedFilterCriteria = CriteriaSpojene
        End If

        ObnovStatusBar()

    End Sub


    Public Overrides Sub PoInit()
        BarButtonItemMail.Visibility = BarItemVisibility.Always

        ' Only the main panel shows the free/linked range. Child panels hide it.
        If HlavnyPanel Then
            CheckCriteria()
            NastavCriteriaPanelu()
        Else
            BarEditItemRozsah.Visibility = BarItemVisibility.Never
        End If

        ' A detail edit form opened for viewing makes this panel read-only before the base
        ' initialisation runs.
        If Rezim = ePanelRezim.ChildEdit Then
            Dim cform As bXtraForm = DirectCast(Me.ParentForm, bXtraForm)

            If TypeOf (cform) Is _frmEditDetail Then
                If DirectCast(cform, _frmEditDetail).EditMod = EditMod.Prezeranie Then
                    BarButtonItemDropPridajSubor.Enabled = False
                    Me.jePrezeraciMod = True
                End If
            End If

        End If
        MyBase.PoInit()
    End Sub

    Private Sub BarButtonItemKopiaExist_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKopiaExist.ItemClick
        PridajAkoKopiu()
    End Sub

    Protected Overridable Sub PridajAkoKopiu()
        BarEditItemRozsah.Visibility = BarItemVisibility.Never
    End Sub

    Dim uz_nacita As Boolean = False

    Private Sub BarButtonItemDropPridajSubor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDropPridajSubor.ItemClick
        ' The first click fills every top-level folder submenu recursively, one time only. Files
        ' added to disk later do not show up until the panel is created again.
        If uz_nacita Then Exit Sub
        Dim kurzor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        BPopupMenuPridajSubor.BeginUpdate()
        For Each poloz As BarItemLink In BPopupMenuPridajSubor.ItemLinks
            If TypeOf poloz.Item Is BarSubItem Then
                If poloz.Item.Tag IsNot Nothing Then
                    NacitajSubory(poloz.Item.Tag.ToString, CType(poloz.Item, BarSubItem).ItemLinks, True, 0)
                    poloz.Item.Glyph = My.Resources.directories
                End If
            End If
        Next
        BPopupMenuPridajSubor.EndUpdate()

        Cursor.Current = kurzor
        uz_nacita = True
    End Sub

    Public Overridable Function GetMaxCisloPrilohy(ByVal oPriloha As tPrilohaNpBase) As String
        Return oPriloha.Cislo
    End Function

    Public Overridable Function GetNazovSuboru(ByVal oPriloha As tPrilohaNpBase) As String
        Return oPriloha.NazovSuboru
    End Function


    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs)
        ' Ctrl and Alt combinations are passed through so that shortcuts still work.
        If e.Control Or e.Alt Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                pp.PopisPrilohu(False, Nothing)
            Case Keys.Enter
                op.jp(False)
                ' Marked handled so the grid does not process Enter as well.
                e.Handled = True
        End Select
    End Sub


    Private Sub BarEditItemRozsah_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRozsah.EditValueChanged
        NastavCriteria(BarEditItemRozsah.EditValue)
        NastavCriteriaPanelu()
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNahlad.ItemClick
        Using oNahlad As New QuickPreviewDokument(oAplikaciaWin, Me)
            oNahlad.ShowDialog()
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUlozitPrilohu.ItemClick
        ' Collect all selected file attachments
        Dim selectedFiles As New List(Of tPrilohaNpBase)
        For Each selectedIndex As Integer In GridView.GetSelectedRows()
            Dim attachment As tPrilohaNpBase = TryCast(GridView.GetRow(selectedIndex), tPrilohaNpBase)
            If attachment IsNot Nothing Then selectedFiles.Add(attachment)
        Next

        ' Exit if no attachments are selected
        If selectedFiles.Count = 0 Then Exit Sub

        Dim skutocnaCesta As String
        ' The last folder chosen is kept in the registry under CestaPrilohy and is offered again
        ' next time.
        Dim cestaUzivatela As String = CType(Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "CestaPrilohy", ""), String)
        Dim folderBrowserDialog1 As New FolderBrowserDialog()

        If Not String.IsNullOrEmpty(cestaUzivatela) Then
            folderBrowserDialog1.SelectedPath = cestaUzivatela
        End If

        If folderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then ' Vyberie cestu k uloženiu
            skutocnaCesta = folderBrowserDialog1.SelectedPath
            ' The folder is remembered as soon as it is chosen, before any file is written.
            Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "CestaPrilohy", skutocnaCesta)
            ' Loop through each selected attachment and save it
            For Each attachment As tPrilohaNpBase In selectedFiles
                ' Only the file name part of NazovSuboru is used. WriteAllBytes overwrites a file
                ' of the same name in the target folder.
                Dim skutocnaPrilohaCesta As String = IO.Path.Combine(skutocnaCesta, IO.Path.GetFileName(attachment.NazovSuboru))
                Try
                    ' A failure is reported for that file only, and the loop goes on. The final
                    ' notice is shown even if some files failed.
                    IO.File.WriteAllBytes(skutocnaPrilohaCesta, attachment.Data)
                Catch ex As Exception
                    ' Show an error message if saving fails
                    MessageBox.Show($"Nepodarilo sa uložiť súbor '{attachment.NazovSuboru}': {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next

            ' Inform the user of the saved files
            Info.Oznam($"Uložené v {skutocnaCesta}")
        End If
    End Sub


    Public Sub SchovajVsetkyPrilohaPrvkyRespMakeReadonly(Optional ByVal disableDroppingFilesIn As Boolean = True, Optional disableDragingFilesOut As Boolean = True)
        'It is used for UPanelGridSOHistoria. All Attachements are Readonly. 
        BarButtonItemDropPridajSubor.Enabled = False
        BarButtonItemOtvorSubor.Enabled = False
        BarButtonItemSuborPopis.Enabled = False
        BarButtonItemSuborDoSchranky.Enabled = False
        BarButtonItemUlozitPrilohu.Enabled = False
        BarButtonItemSuborZoSchranky.Enabled = False
        BarButtonItemPridajSubor.Enabled = False

        ' Dropping in is stopped through AllowDrop. Dragging out is stopped by removing the
        ' MouseMove handler that starts it.
        If disableDroppingFilesIn Then Me.GridControl.AllowDrop = False
        If disableDragingFilesOut Then
            PovolDragDropNaPaneli = False
            RemoveHandler Me.GridControl.MouseMove, AddressOf GridView_MouseMove
        End If

    End Sub

End Class
