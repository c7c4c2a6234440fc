' LayFormulara saves and restores a form's window position and the layout of the controls on it as
' XML files in a settings folder. The folder depends on the user, the language, the form and its
' layout type. Cesta builds that folder once and caches it. Public methods such as Uloz, Nacitaj,
' NacitajDefNasilu and UlozDefNasilu point the nested helpers at a file or folder and then call
' them: OknoPozicia holds the window rectangle and OknoPrvky walks the control tree. OknoPrvky
' recurses through layout controls, tab pages and user controls and sends each panel type to an
' overload of SaveRestorePanel, which builds file names from container, panel, control and view
' names. Flags such as JeSpolocny, JeNutenUlozit, TrebaReset, NasiluUloz and Neprepisovat are
' state shared between the two classes, set just before a call, so OknoPrvky.Adresar or
' OknoPozicia.Subor must be assigned before the helpers run.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports System.Xml
Imports System.Data.Common
Imports ObneDor.Fw.Base
Imports TKTString = ObneDor.Fw.Base.Retazce
Imports SQSubor = ObneDor.Fw.Base.Subory
Imports DevExpress.XtraTab
Imports DevExpress.Utils
Imports DevExpress.Docs.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class LayFormulara
    Implements IDisposable

    ''' <summary>
    ''' Holds "_" plus the machine name, set in the constructor, so each computer gets its own
    ''' position file, e.g. machine WS1 gives "location_WS1.xml".
    ''' </summary>
    Private PrihlasenePC As String = ""

    Private _Formular As bXtraForm
    ''' <summary>
    ''' Name of the subfolder under Cesta that holds the control layout files; every save and load
    ''' path appends it as Cesta &amp; AktivnyPohlad &amp; "\".
    ''' </summary>
    Private _AktivnyPohlad As String = My.Resources.ZakladneRozlozenie
    ''' <summary>
    ''' Per-user settings folder, filled lazily by Cesta; NulujCesta clears it so the next read of
    ''' Cesta rebuilds both this and _CestaAll.
    ''' </summary>
    Private _Cesta As String = ""
    ''' <summary>
    ''' Shared folder, the "(All)" branch of the same tree; Cesta returns it instead of _Cesta while
    ''' JeSpolocny is True.
    ''' </summary>
    Private _CestaAll As String = ""
    Private _NadradeneOknoName As String = ""
    Private _TypLayout As String = ""
    Public MainLayControl As bLayoutControl = Nothing
    Public OknoPozicia As LayoutFormOknoPozicia
    Private OknoPrvky As LayoutFormOknoPrvky
    Public JeDefault As Boolean = False
    ''' <summary>
    ''' When True, Cesta returns the shared folder, grid control settings get a per-login file name,
    ''' a per-user overlay layout is saved, and JeMozneUkladatRozlozenie applies its shared-layout
    ''' rules.
    ''' </summary>
    Public JeSpolocny As Boolean = False
    ''' <summary>
    ''' Forces SaveRestoreLayout to write layout control files even when unchanged, and makes
    ''' JeMozneUkladatRozlozenie prompt the user when the global setting asks for it.
    ''' </summary>
    Public JeNutenUlozit As Boolean = False
    Public MainPanelGrid As uPanelGrid
    Public MainbXtraTabControl As bXtraTabControl
    ''' <summary>
    ''' Read only by JeMozneUkladatRozlozenie under the NezobrazovatDotaznik setting; OknoPrvky.Uloz
    ''' sets it back to False after every save.
    ''' </summary>
    Public IsSaveFromMenu As Boolean = False

    ''' <summary>
    ''' SaveRestorebGridControl also assigns this from the panel or the form when it is still
    ''' Nothing, so a value can appear during the first grid save or load.
    ''' </summary>
    Public Property oAplikaciaData As AplikaciaData
        Get
            Return _oAplikaciaData
        End Get
        Set(value As AplikaciaData)
            _oAplikaciaData = value
            If _oAplikaciaData IsNot Nothing Then
            End If
        End Set
    End Property

    Private _oAplikaciaData As AplikaciaData
    Private _optOrginal As OptionsLayoutGrid
    Private _optData As OptionsLayoutGrid
    Private _CestaZDatProstr As String

    ''' <summary>
    ''' Built once on first use and reused. It stores everything (appearance, format rules, data
    ''' settings and full column layout) and is stamped with the application version.
    ''' RemoveOldColumns False keeps view columns that the XML does not mention. Used for the full
    ''' shared grid layout and also passed when restoring tree lists and pivots.
    ''' </summary>
    Public ReadOnly Property GridViewOptionsOrginal() As OptionsLayoutGrid
        Get
            If _optOrginal Is Nothing Then
                _optOrginal = New OptionsLayoutGrid()
                _optOrginal.LayoutVersion = Application.ProductVersion
                _optOrginal.StoreAllOptions = True
                _optOrginal.StoreVisualOptions = True
                _optOrginal.StoreFormatRules = True
                _optOrginal.StoreAppearance = True
                _optOrginal.StoreDataSettings = True

                _optOrginal.Columns.StoreAllOptions = True
                _optOrginal.Columns.StoreLayout = True
                _optOrginal.Columns.StoreAppearance = True
                _optOrginal.Columns.RemoveOldColumns = False
            End If
            Return _optOrginal
        End Get
    End Property

    ''' <summary>
    ''' Narrower set for the per-user overlay file: only visual options and data settings, no column
    ''' layout, appearance or format rules. Restoring it after the full layout changes user-level
    ''' details while leaving the shared column set in place.
    ''' </summary>
    Public ReadOnly Property GridViewOptionsData() As OptionsLayoutGrid
        Get
            If _optData Is Nothing Then
                _optData = New OptionsLayoutGrid()
                _optData.LayoutVersion = Application.ProductVersion
                _optData.StoreAllOptions = False
                _optData.StoreVisualOptions = True
                _optData.StoreFormatRules = False
                _optData.StoreAppearance = False
                _optData.StoreDataSettings = True

                _optData.Columns.StoreAllOptions = False
                _optData.Columns.StoreLayout = False
                _optData.Columns.StoreAppearance = False
                _optData.Columns.RemoveOldColumns = False
            End If
            Return _optData
        End Get
    End Property

    Private ReadOnly Property OknoPoziciaSubor() As String
        Get
            Return Me.Cesta & "location" & PrihlasenePC & ".xml"
        End Get
    End Property

    Public Sub OknoPoziciaUloz()
        ' An empty Cesta means there is no settings folder, so nothing is written.
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub
        OknoPozicia.Subor = OknoPoziciaSubor
        OknoPozicia.Uloz()
    End Sub

    Public Sub OknoPoziciaNacitaj()
        ' Same guard as OknoPoziciaUloz; the file name is set again each time because other
        ' methods point Subor elsewhere.
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub
        OknoPozicia.Subor = OknoPoziciaSubor
        OknoPozicia.Nacitaj()
    End Sub

    ''' <summary>
    ''' Forwards a single control to OknoPrvky using whatever Adresar was last assigned, so call it
    ''' after a method that sets Adresar, such as Nacitaj or Uloz.
    ''' </summary>
    Public Sub XmlSaveRestore(lLayoutAction As LayoutAction, lLayoutControl As bLayoutControl, lControls As Control)
        OknoPrvky.XmlSaveRestoreZ(lLayoutAction, lLayoutControl, lControls)
    End Sub

    ''' <summary>
    ''' The helpers get a back-reference to this instance and read the form, the flags and the
    ''' options through it; oAplikaciaData is assigned before they are created.
    ''' </summary>
    Public Sub New(Form As bXtraForm, lAplikaciaData As AplikaciaData)
        _Formular = Form
        oAplikaciaData = lAplikaciaData
        PrihlasenePC = "_" & My.Computer.Name
        OknoPozicia = New LayoutFormOknoPozicia(Me)
        OknoPrvky = New LayoutFormOknoPrvky(Me)
    End Sub

    ''' <summary>
    ''' Checks only direct children of the form and matches the exact type, so subclasses of
    ''' bLayoutControl are skipped. The first match wins; if none is found MainLayControl keeps its
    ''' previous value.
    ''' </summary>
    Public Sub NajdiMainLay()
        For Each ctrl As Object In _Formular.Controls
            If ctrl.GetType Is GetType(bLayoutControl) Then
                MainLayControl = CType(ctrl, bLayoutControl)
                Exit For
            End If
        Next ctrl
    End Sub

    ''' <summary>
    ''' Je uloženie layoutu zo Settings, ktoré nepatrí do AppData
    ''' </summary>
    Private Class LayoutFormOknoPrvky
        ''' <summary>
        ''' Back-reference to the owning LayFormulara; gives access to the form, the shared flags,
        ''' the grid layout options and the application data.
        ''' </summary>
        Private LFormulara As LayFormulara
        Private _Adresar As String
        Private oGridViewNastavenia As GridViewNastavenia
        ''' <summary>
        ''' Set by LayFormulara.Uloz just around its call; forces SaveRestoreLayout to write layout
        ''' control files regardless of change flags.
        ''' </summary>
        Public NasiluUloz As Boolean
        ''' <summary>
        ''' True only while LayFormulara.ResetDefault runs. Restores then delete layout control
        ''' files and reset grid columns to defaults instead of only loading saved files.
        ''' </summary>
        Public TrebaReset As Boolean
        Private ReadOnly Property oAplikaciaData() As AplikaciaData
            Get
                Return LFormulara.oAplikaciaData
            End Get
        End Property
        ''' <summary>
        ''' Every file name built in this class starts with this folder, so it must end with a path
        ''' separator.
        ''' </summary>
        Public Property Adresar() As String
            Get
                Return _Adresar
            End Get
            Set(ByVal value As String)
                ' Names that JeKorektnyNazovSuboru rejects raise an exception whose message
                ' carries the GlobalDataError prefix; nothing is assigned in that case.
                If Not TKTString.JeKorektnyNazovSuboru(value, True) Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Názov adresára obsahuje nepoužiteľné znaky: {0}", value))

                _Adresar = value
                ' The folder is created on assignment, so reading any layout file afterwards finds
                ' an existing directory; an empty value skips creation.
                If _Adresar.IsNotEmpty Then
                    If Not My.Computer.FileSystem.DirectoryExists(_Adresar) Then My.Computer.FileSystem.CreateDirectory(_Adresar)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Puts back a saved folder without validation or directory creation; NacitajDefNasilu uses
        ''' it in its Finally block.
        ''' </summary>
        Public Sub ObnovAdresar(adresar As String)
            _Adresar = adresar
        End Sub


        Public Sub New(LayFormulara As LayFormulara)
            LFormulara = LayFormulara
            oGridViewNastavenia = New GridViewNastavenia()
        End Sub

        Public Sub Nacitaj()
            ' Starts the recursive restore at the form's top-level controls.
            XmlSaveRestore(LayoutAction.Restore, LFormulara.Formular.Controls)
        End Sub

        ''' <summary>
        ''' Copied from the argument of Uloz; in SaveRestorebGridControl it decides whether the full
        ''' grid layout and grid settings files are written when RestorDefault is False.
        ''' </summary>
        Private Ukladat As New Boolean
        ''' <summary>
        ''' Set by UlozDoAdresara for the duration of a save; it skips tab control files and the
        ''' per-user grid overlay so those stay as they are.
        ''' </summary>
        Public Neprepisovat As New Boolean


        Public Sub Uloz(lUkladat As Boolean)
            Ukladat = lUkladat
            XmlSaveRestore(LayoutAction.Save, LFormulara.Formular.Controls)
            ' Clears the menu-save marker after every save so the next JeMozneUkladatRozlozenie
            ' call does not see a stale value.
            If LFormulara IsNot Nothing Then LFormulara.IsSaveFromMenu = False
        End Sub

        Public Sub ResetDefault()
            ' Same walk as Nacitaj; the reset behaviour comes from TrebaReset, which the caller
            ' sets to True just before and back to False after.
            XmlSaveRestore(LayoutAction.Restore, LFormulara.Formular.Controls)
        End Sub

        Public Sub XmlSaveRestoreZ(lLayoutAction As LayoutAction, lLayoutControl As bLayoutControl, lControls As Control)
            ' Dispatches one control rather than a collection; the first matching panel type in
            ' the chain wins and other control types do nothing.
            Dim ctrlLay As bLayoutControl = lLayoutControl
            If TypeOf lControls Is uPanelGrid = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, uPanelGrid))
            ElseIf TypeOf lControls Is ContainerGridov = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, ContainerGridov))
            ElseIf TypeOf lControls Is uPanelPivot = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, uPanelPivot))
            ElseIf TypeOf lControls Is uPanelKalendar = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, uPanelKalendar))
            ElseIf TypeOf lControls Is uPanelResourceTree = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, uPanelResourceTree))
            ElseIf TypeOf lControls Is uPanelFreeTree = True Then
                SaveRestorePanel(lLayoutAction, ctrlLay, CType(lControls, uPanelFreeTree))
            End If
        End Sub

        ''' <summary>
        ''' Recursive walk over a control collection. Only bLayoutControl (exact type) and
        ''' XtraUserControl entries are followed at this level. Inside a layout control each child
        ''' panel is sent to the matching SaveRestorePanel overload, tab controls go through their
        ''' pages, and nested user controls recurse, so panels sitting directly on the form outside
        ''' these containers are not visited.
        ''' </summary>
        Public Sub XmlSaveRestore(lLayoutAction As LayoutAction, lControls As Control.ControlCollection)
            Dim ctrlLay As bLayoutControl
            For Each ctrl As Object In lControls
                If ctrl.GetType Is GetType(bLayoutControl) = True Then
                    ' Only the first layout control found during any walk becomes MainLayControl;
                    ' later ones leave it unchanged.
                    If LFormulara.MainLayControl Is Nothing Then LFormulara.MainLayControl = CType(ctrl, bLayoutControl)
                    ctrlLay = ctrl

                    ' The layout control's own file is handled before any of its child panels.
                    SaveRestoreLayout(lLayoutAction, ctrlLay)
                    For Each ctrlPrvok As Object In ctrlLay.Controls
                        If TypeOf ctrlPrvok Is uPanelGrid = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, uPanelGrid))
                        ElseIf TypeOf ctrlPrvok Is ContainerGridov = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, ContainerGridov))
                        ElseIf TypeOf ctrlPrvok Is uPanelPivot = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, uPanelPivot))
                        ElseIf TypeOf ctrlPrvok Is uPanelKalendar = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, uPanelKalendar))
                        ElseIf TypeOf ctrlPrvok Is uPanelResourceTree = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, uPanelResourceTree))
                        ElseIf TypeOf ctrlPrvok Is uPanelFreeTree = True Then
                            SaveRestorePanel(lLayoutAction, ctrlLay, CType(ctrlPrvok, uPanelFreeTree))
                        ElseIf TypeOf ctrlPrvok Is bXtraTabControl = True Then
                            ' Overwritten for each tab control met, so after a walk it refers to
                            ' the last one visited.
                            LFormulara.MainbXtraTabControl = CType(ctrlPrvok, bXtraTabControl)
                            XmlSaveRestoreTabPageControls(lLayoutAction, ctrlLay, ctrlPrvok)
                        ElseIf TypeOf ctrlPrvok Is XtraUserControl = True Then
                            XmlSaveRestore(lLayoutAction, CType(ctrlPrvok, XtraUserControl).Controls)
                        End If
                    Next ctrlPrvok
                ElseIf TypeOf ctrl Is XtraUserControl = True Then
                    XmlSaveRestore(lLayoutAction, CType(ctrl, XtraUserControl).Controls)
                End If
            Next ctrl
        End Sub

        ''' <summary>
        ''' Inside each tab page only uPanelGrid panels and user controls are handled. The page
        ''' itself is passed as the container, so grid file names use the tab control and page
        ''' names.
        ''' </summary>
        Private Sub XmlSaveRestoreTabPageControls(lLayoutAction As LayoutAction, ctrlLay As bLayoutControl, Tab As Object)
            Dim Stránka As XtraTabPage
            For Each Stránka In CType(Tab, bXtraTabControl).TabPages
                For Each ctrlPrvok As Control In Stránka.Controls
                    If TypeOf ctrlPrvok Is uPanelGrid = True Then
                        SaveRestorePanel(lLayoutAction, Stránka, CType(ctrlPrvok, uPanelGrid))
                    ElseIf TypeOf ctrlPrvok Is XtraUserControl Then
                        XmlSaveRestore(lLayoutAction, CType(ctrlPrvok, XtraUserControl).Controls)
                    End If
                Next
            Next Stránka
            If Neprepisovat AndAlso lLayoutAction = LayoutAction.Save Then Exit Sub ' nech zostanú bez zmeny na pevno nadefinovane
            ' Reached on every restore and on a save without Neprepisovat; the tab control stores
            ' its own settings in its own file.
            SaveRestoreTabControl(lLayoutAction, CType(Tab, bXtraTabControl))
        End Sub


        Public Sub SaveRestoreTabControl(lLayoutAction As LayoutAction, Tab As bXtraTabControl)
            ' E.g. Adresar "C:\S\frmA\View\" and tab "tabMain" give
            ' "C:\S\frmA\View\tab__tabMain.xml".
            Dim TabName As String = Adresar & "tab__" & Tab.Name & ".xml"
            Tab.SaveRestoreNastavenia(lLayoutAction, TabName)
        End Sub

        Public Sub SaveRestoreLayout(lLayoutAction As LayoutAction, Layout As bLayoutControl)
            Dim GridLayName As String = Adresar & "lay__" & Layout.Name & ".xml"
            ' A layout control hosted in a bXtraUserControl gets the user control name prefixed,
            ' e.g. "lay__ucA_lay1.xml", so equal layout names in different user controls do not
            ' collide.
            If Layout.Parent IsNot Nothing AndAlso TypeOf Layout.Parent Is bXtraUserControl Then GridLayName = Adresar & "lay__" & Layout.Parent.Name & "_" & Layout.Name & ".xml"
            If lLayoutAction = LayoutAction.Save Then
                ' All three flags are evaluated. A layout that was reset to default and not
                ' touched since has its file deleted, so the next load falls back to the layout
                ' built in code instead of loading a stale copy.
                If Layout.IsRestoredDefault And Not Layout.IsModified And Not Layout.IsTabChanged Then
                    ' Layout bol pripravený z code, vyprázdneno EmbeddedNavigator a načítaný default, netreba reset, neukladajme ho, len po resetu z Zalozky
                    If My.Computer.FileSystem.FileExists(GridLayName) Then My.Computer.FileSystem.DeleteFile(GridLayName)
                Else
                    ' Writes only when forced, modified, tab-changed or NasiluUloz; otherwise an
                    ' existing file stays as it is. Write errors are swallowed so one bad file
                    ' does not stop the rest of the walk.
                    If LFormulara?.JeNutenUlozit Or Layout.IsModified Or Layout.IsTabChanged Or NasiluUloz Then
                        Try
                            Layout.SaveLayoutToXml(GridLayName)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Else
                ' Na Default sa preklapame:
                '   _1.najprv pri prvom spustení
                '   _2.kdekoľvek kliknutie na Default z menu
                '   _3. pri aktivovaní nového panelu , ktorý nema zaznam o rozložení  
                ' To znamená, že nemá zmysel načítať default layout a treba reset
                If TrebaReset Then
                    ' A reset deletes the saved file so later loads find nothing and keep the
                    ' layout built in code.
                    If My.Computer.FileSystem.FileExists(GridLayName) Then My.Computer.FileSystem.DeleteFile(GridLayName)
                    ' Predpokladá sa, že tie Pic vytvorené recertifikovane kódom toto neprežijú
                    If Layout.Tag Is Nothing Then
                        ' Only controls whose name contains "pic_" are disposed, and only for
                        ' layout controls whose Tag is Nothing.
                        For Each item As Control In Layout.Controls
                            If item.Name.Contains("pic_") = True Then
                                item.Dispose()
                                item = Nothing
                            End If
                        Next
                    End If
                    ' Marks the layout as default so the next save deletes rather than writes,
                    ' unless the user modifies it in between.
                    Layout.IsRestoredDefault = True
                Else

                    ' Restores only when a file exists; a failing restore is ignored and leaves
                    ' the layout as built in code.
                    If My.Computer.FileSystem.FileExists(GridLayName) Then
                        Try
                            Layout.RestoreLayoutFromXml(GridLayName)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        End Sub


        ''' <summary>
        ''' Obnovi pred nacitanim vsetky controly
        ''' </summary>
        ''' <param name="lLayoutAction">Akcia nad rozložením</param>
        ''' <param name="ctrlLay">Layout Control</param>
        ''' <param name="panGrid">panelGrid</param>
        ''' <remarks></remarks>
        Private Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, panGrid As ContainerGridov)
            ' A ContainerGridov has no file of its own; its children go through XmlSaveRestore, so
            ' only layout controls and user controls inside it are reached.
            XmlSaveRestore(lLayoutAction, panGrid.Controls)
        End Sub


        Public Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, panGrid As uPanelGrid)

            ' Panels can opt out of persistence entirely with NotSaveRestore.
            If panGrid.NotSaveRestore Then Exit Sub

            Dim NazovKontajnera As String
            ' ctrlLay is typed Object, so Name is resolved at run time. For a tab page the name
            ' becomes tab control plus page, e.g. tab "tab1" and page "pg1" give "tab1_pg1".
            NazovKontajnera = ctrlLay.Name.ToString
            If TypeOf ctrlLay Is bXtraTabPage Then
                NazovKontajnera = DirectCast(ctrlLay, bXtraTabPage).TabControl.Name & "_" & DirectCast(ctrlLay, bXtraTabPage).Name
            End If


            ' On restore, each panel that has a SpravcaRozlozeni replaces MainPanelGrid, so the
            ' last such panel visited remains.
            If lLayoutAction = LayoutAction.Restore Then
                ' Aktualne nastavime :
                If panGrid?.SpravcaRozlozeni IsNot Nothing Then
                    LFormulara.MainPanelGrid = panGrid
                End If
            End If
            For Each ctrl As Control In panGrid.Controls
                ' Grids are found directly in the panel or one level inside the group panels of a
                ' SplitContainerControl; exact type matches are required.
                If ctrl.GetType Is GetType(bGridControl) Then
                    SaveRestorebGridControl(lLayoutAction, panGrid, NazovKontajnera, DirectCast(ctrl, bGridControl))
                ElseIf ctrl.GetType Is GetType(SplitContainerControl) Then
                    For Each ctrl1 As Control In DirectCast(ctrl, SplitContainerControl).Controls
                        If ctrl1.GetType Is GetType(SplitGroupPanel) Then
                            For Each ctrl2 As Control In ctrl1.Controls
                                If ctrl2.GetType Is GetType(bGridControl) Then
                                    SaveRestorebGridControl(lLayoutAction, panGrid, NazovKontajnera, DirectCast(ctrl2, bGridControl))
                                ElseIf ctrl1.GetType Is GetType(DevExpress.XtraBars.Navigation.AccordionControl) Then
                                End If
                            Next ctrl2
                        End If
                    Next ctrl1
                End If
            Next ctrl
        End Sub

        ''' <summary>
        '''  Ulozi jedno nastavenie gridcontrolu
        ''' </summary>
        ''' <param name="lLayoutAction">ukladat alebo obnovit nastavenie</param>
        ''' <param name="panGrid">Panel mrizka</param>
        ''' <param name="ctrlGrid">Gridcontrol</param>
        ''' <remarks></remarks>
        Private Sub SaveRestorebGridControl(lLayoutAction As LayoutAction, panGrid As uPanelGrid, NazovKontajnera As String, ByRef ctrlGrid As bGridControl)
            ' RestorDefault is True for users whose group does not use shared settings and while
            ' JeSpolocny is False; in that mode the full layout is written on every qualifying
            ' save without the Ukladat check.
            Dim RestorDefault As Boolean
            Dim cc As Integer = 0

            ' Fills missing application data from the panel first, then from the form, because the
            ' file names and the shared-settings test below read the current user.
            If oAplikaciaData Is Nothing Then
                If panGrid.oAplikaciaData IsNot Nothing Then
                    LFormulara.oAplikaciaData = panGrid.oAplikaciaData
                Else
                    LFormulara.oAplikaciaData = LFormulara.Formular.AplikaciaData
                End If

            End If
            ' The null-conditional chain yields a nullable Boolean. Nothing Or False stays Nothing
            ' and If treats it as False, so with no current user and JeSpolocny False,
            ' RestorDefault ends up True.
            If oAplikaciaData?.AktualnyUzivatel?.Skupina.SpolocneNastavenia Or LFormulara.JeSpolocny Then
                RestorDefault = False
            Else
                RestorDefault = True
            End If
            Dim PoctovePrefix As Integer
            ' Number of views before any restore; each restore is checked against it and a changed
            ' count is treated as a failed load.
            PoctovePrefix = ctrlGrid.ViewCollection.Count
            For Each gView As GridView In ctrlGrid.ViewCollection
                cc = cc + 1
                ' Tree-view panels only process their first view; the counter stops the loop at
                ' the second.
                If panGrid.JeTreeView AndAlso cc >= 2 Then
                    Exit For
                End If

                Try
                    If gView.DataSource IsNot Nothing Or gView.DataSource Is Nothing Then
                        Dim sNazovGridView As String = gView.Name
                        ' Four files per view: grv (full layout), grv with login suffix (per-user
                        ' overlay), grs (GridViewNastavenia values) and grn (panel control
                        ' settings). E.g. container "tab1_pg1", panel "pan", grid "grid", view
                        ' "gv" give "grv__tab1_pg1_pan_grid_gv.xml".
                        Dim xmlSubor As String = Adresar & "grv__" & NazovKontajnera & "_" & panGrid.Name & "_" & ctrlGrid.Name & "_" & sNazovGridView & ".xml"
                        Dim xmlSubor_User As String = Adresar & "grv__" & NazovKontajnera & "_" & panGrid.Name & "_" & ctrlGrid.Name & "_" & sNazovGridView & "_" & LFormulara.oAplikaciaData?.AktualnyUzivatel?.LoginMeno & ".xml"
                        Dim xmlSubor_Nastav As String = Adresar & "grs__" & NazovKontajnera & "_" & panGrid.Name & "_" & ctrlGrid.Name & "_" & sNazovGridView & ".xml"
                        Dim xmlSubor_Texty As String = Adresar & "grn__" & NazovKontajnera & "_" & panGrid.Name & "_" & ctrlGrid.Name & "_" & sNazovGridView & ".xml"
                        ' In shared mode the grn file also gets the login suffix, so control
                        ' settings stay per user while the grv layout stays shared.
                        If LFormulara.oAplikaciaData?.AktualnyUzivatel?.Skupina.SpolocneNastavenia Or LFormulara.JeSpolocny Then
                            xmlSubor_Texty = Adresar & "grn__" & NazovKontajnera & "_" & panGrid.Name & "_" & ctrlGrid.Name & "_" & sNazovGridView & "_" & LFormulara.oAplikaciaData?.AktualnyUzivatel?.LoginMeno & ".xml"
                        End If

                        If LFormulara.oAplikaciaData?.AktualnyUzivatel?.Skupina.SpolocneNastavenia Or LFormulara.JeSpolocny Then
                        End If

                        If lLayoutAction = LayoutAction.Save Then

                            ' True when the panel's layout manager reports a change; Nothing when
                            ' the form has no PomocnySpravcaRozlozeni, which then counts as no
                            ' change.
                            Dim bPridatNovy = CType(panGrid.ParentForm, bXtraForm).PomocnySpravcaRozlozeni?.MenilRozlozenie
                            ' Static format conditions are taken off the view before saving so
                            ' they are not written into the layout file; this is skipped while the
                            ' form is still loading its layout for the first time.
                            If CType(panGrid.ParentForm, bXtraForm).PrvyKratNacitavamRozlozenie = False Then
                                OdstranStaticFormatConditions(panGrid)
                            End If


                            If gView.Columns.Count = 0 Then
                                ' KuVymazaniu pozicii z panela , inak sa nezapamata , ked naposledy som ho nemenil ale zobrazil
                            Else
                                ' ZamenaStlpcov(True) runs before any layout file is written.
                                panGrid.oStlpceHelper?.ZamenaStlpcov(True)
                                ' Writes only if the layout was changed or RestorDefault holds.
                                ' Example: a shared-mode user (RestorDefault False) changes the
                                ' layout while JeMozneUkladatRozlozenie returned False. Then only
                                ' grn and the per-user grv overlay are written and the shared grv
                                ' and grs stay untouched.
                                If bPridatNovy = True Or RestorDefault = True Then
                                    If Ukladat = True Or RestorDefault = True Then
                                        gView.SaveLayoutToXml(xmlSubor, LFormulara.GridViewOptionsOrginal)
                                        SaveRestoreGridViewNastavenia(LayoutAction.Save, xmlSubor_Nastav, panGrid, gView)
                                    End If
                                    SaveRestoreGridViewControlNastavenia(LayoutAction.Save, xmlSubor_Texty, panGrid, gView)

                                    If LFormulara.oAplikaciaData?.AktualnyUzivatel?.Skupina.SpolocneNastavenia Or LFormulara.JeSpolocny Then
                                        If Not Neprepisovat Then gView.SaveLayoutToXml(xmlSubor_User, LFormulara.GridViewOptionsData)

                                    End If
                                End If
                            End If
                        Else
                            ' ak existuje rozlozenie 
                            panGrid.XmlNastavenieFileName = xmlSubor_Texty
                            ' Restore path: everything below applies only when a full layout file
                            ' exists for this view; otherwise default columns are loaded.
                            If My.Computer.FileSystem.FileExists(xmlSubor) Then

                                If TypeOf gView Is bGridView Then
                                    ' Records on a bGridView which file its layout came from.
                                    CType(gView, bGridView).XMLRestore = xmlSubor
                                End If

                                Try
                                    ' Columns are cleared and the grid is initialized first, so
                                    ' the column set comes entirely from the file.
                                    gView.Columns.Clear()
                                    gView.GridControl.ForceInitialize()
                                    gView.RestoreLayoutFromXml(xmlSubor, LFormulara.GridViewOptionsOrginal)
                                    Dim collection = gView.FormatConditions
                                    If collection Is Nothing Then
                                    Else
                                        ' The restored format conditions are passed to
                                        ' OdstranDuplicity.
                                        collection.OdstranDuplicity()
                                    End If
                                    ' A changed view count is raised as an error so the catch
                                    ' below deletes the file and warns the user.
                                    If PoctovePrefix <> ctrlGrid.ViewCollection.Count Then Throw New Exception("Došlo k chybe načítania pohľadov - zmenený počet GridView v ctrlGrid.ViewCollection")
                                    If panGrid.Rezim = ePanelRezim.ChildEdit Then
                                        ' Child-edit panels also get their row style and control
                                        ' settings restored from the grn file.
                                        panGrid.SetRowStyle()
                                        panGrid.RestoreControls(xmlSubor_Texty)
                                    End If
                                Catch LoadErr As Exception
                                    ' A file that fails to load is deleted so the next start does
                                    ' not hit the same error; the user then gets a message.
                                    My.Computer.FileSystem.DeleteFile(xmlSubor)
                                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                                    Info.Oznam(My.Resources.Došlo_ku_chybe_pri_načítavaní_, LoadErr.Message)
                                End Try

                                ' In shared mode the per-user overlay is applied on top of the
                                ' shared layout, using the narrower option set.
                                If LFormulara.oAplikaciaData?.AktualnyUzivatel?.Skupina.SpolocneNastavenia Or LFormulara.JeSpolocny Then
                                    If My.Computer.FileSystem.FileExists(xmlSubor_User) Then
                                        Try
                                            gView.GridControl.ForceInitialize()
                                            gView.RestoreLayoutFromXml(xmlSubor_User, LFormulara.GridViewOptionsData)

                                        Catch LoadErr As Exception
                                            ' Only the overlay is deleted on failure; the shared
                                            ' layout already applied stays.
                                            My.Computer.FileSystem.DeleteFile(xmlSubor_User)
                                        End Try
                                    End If
                                End If

                                ' If the restore left no columns, the panel reloads its columns
                                ' and applies its default grid columns.
                                If gView.Columns.Count = 0 Then
                                    panGrid.NacitajStlpce()
                                    panGrid.RestoreDefaultGridColumns(gView, False)
                                End If

                                ' During a reset the default columns are applied even after a
                                ' successful restore.
                                If TrebaReset Then
                                    panGrid.NacitajStlpce()
                                    panGrid.RestoreDefaultGridColumns(gView, False)
                                End If


                                ' When no column is visible, default columns are tried first; if
                                ' RestoreDefaultGridColumns returns False, columns are reloaded
                                ' and shown according to ShowInGrid.
                                If gView.VisibleColumns.Count = 0 Then
                                    'GridControl pri spusteni naacitava sa prilis skoro nehodnoti sa
                                    '  v dobe naplnenia vlastnost hide z caxu pri naplneni pomege
                                    If panGrid.RestoreDefaultGridColumns(gView, False) = False Then
                                        panGrid.NacitajStlpce()
                                        panGrid.ZobrazStlpcePodlaShowInGrid()
                                    End If

                                End If
                                ' Reached whether or not the restore above threw, since the catch
                                ' only cleans up and falls through.
                                panGrid.LayoutNacitany = True
                                ' Grid settings (active row, splitter, quick search, status bar)
                                ' are applied last, after columns exist.
                                SaveRestoreGridViewNastavenia(LayoutAction.Restore, xmlSubor_Nastav, panGrid, gView)
                            Else
                                ' No saved layout: default columns are applied to the panel's own
                                ' GridView, with the same ShowInGrid fallback.
                                If panGrid.RestoreDefaultGridColumns(panGrid.GridView, False) = False Then
                                    panGrid.NacitajStlpce()
                                    panGrid.ZobrazStlpcePodlaShowInGrid()
                                End If
                            End If
                            ' Fixed properties are applied after every restore, so a saved layout
                            ' cannot change quick search or Tab key handling.
                            GridViewNastavPevneProperties(panGrid)
                        End If
                    End If
                Finally
                End Try
            Next gView
        End Sub

        Private Sub GridViewNastavPevneProperties(lpanel As uPanelGrid)
            ' Does nothing for a missing panel or view.
            If lpanel Is Nothing OrElse lpanel.GridView Is Nothing Then Exit Sub
            lpanel.NastavRychleVyhladavanie()
            ' Tab no longer moves between cells; it moves focus out of the grid to the next
            ' control.
            lpanel.GridView.OptionsNavigation.UseTabKey = False
            lpanel.GridView.OptionsBehavior.FocusLeaveOnTab = True
        End Sub


        ''' <summary>
        ''' Odstráni Statické FormatConditions, ktoré sa pamätajú pre každý layout zvlášť
        ''' </summary>
        ''' <param name="panel">Panel, ktorého poduje odstrániť</param>
        ''' <remarks></remarks>
        Private Sub OdstranStaticFormatConditions(panel As uPanelGrid)
            ' Removes each of the panel's static conditions from the panel's GridView if present;
            ' a failing removal is ignored and the loop continues.
            For Each podmienka As StyleFormatCondition In panel.FormatConditionsList
                Try
                    If panel.GridView.FormatConditions.Contains(podmienka) = True Then panel.GridView.FormatConditions.Remove(podmienka)
                Catch ex As Exception

                End Try
            Next
        End Sub


        ''' <summary>
        ''' For each child, a bLayoutControl is searched for its first bTreeList, otherwise the
        ''' child itself is tested. The tree list saves its full layout to a treev file and the
        ''' panel controls to a treen file. On restore a failing layout load is ignored, but control
        ''' settings are still restored and LayoutNacitany is set whenever the file exists.
        ''' </summary>
        Public Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, ByVal panPivot As uPanelFreeTree)
            Dim cCtrlTLD As bTreeList
            Dim ctrl As Control

            For Each ctrl1 As Control In panPivot.Controls
                ctrl = ctrl1
                If ctrl1.GetType Is GetType(bLayoutControl) Then
                    For Each ctrl2 As Control In ctrl1.Controls
                        If ctrl2.GetType Is GetType(bTreeList) Then
                            ctrl = ctrl2
                            Exit For
                        End If
                    Next
                End If

                ' Exact type match; other controls are skipped.
                If ctrl.GetType Is GetType(bTreeList) Then
                    cCtrlTLD = ctrl

                    Dim xmlSubor As String = Adresar & "treev__" & ctrlLay.Name & "_" & panPivot.Name & ".xml"
                    Dim xmlSubor_Nastav As String = Adresar & "trees__" & ctrlLay.Name & "_" & panPivot.Name & ".xml"
                    Dim xmlSubor_Texty As String = Adresar & "treen__" & ctrlLay.Name & "_" & panPivot.Name & ".xml"
                    If lLayoutAction = LayoutAction.Save Then
                        cCtrlTLD.SaveLayoutToXml(xmlSubor, OptionsLayoutBase.FullLayout)
                        SaveRestoreGridViewControlNastavenia(LayoutAction.Save, xmlSubor_Texty, panPivot)
                    Else
                        If My.Computer.FileSystem.FileExists(xmlSubor) = True Then


                            Try
                                cCtrlTLD.RestoreLayoutFromXml(xmlSubor, LFormulara.GridViewOptionsOrginal)
                            Catch ex As Exception

                            End Try


                            SaveRestoreGridViewControlNastavenia(LayoutAction.Restore, xmlSubor_Texty, panPivot)
                            panPivot.LayoutNacitany = True
                        End If
                    End If
                End If
            Next
        End Sub

        Public Sub SaveRestoreGridViewControlNastavenia(lLayoutAction As LayoutAction, xmlSubor As String, panGrid As uPanelFreeTree)
            ' Control settings are stored by the panel itself in the given file.
            If lLayoutAction = LayoutAction.Save Then
                panGrid.SaveControls(xmlSubor)
            Else
                panGrid.RestoreControls(xmlSubor)
            End If
        End Sub


        ''' <summary>
        ''' Handles only pivot grids that already have a DataSource. File names include
        ''' NazovPracovnehoPrvku. When the layout manager holds a current file, both the layout and
        ''' settings paths are replaced by that single file.
        ''' </summary>
        Public Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, ByVal panPivot As uPanelPivot)
            Dim cCtrlGrid As bPivotGridControl
            For Each ctrl As Control In panPivot.Controls
                If ctrl.GetType Is GetType(bPivotGridControl) Then
                    cCtrlGrid = ctrl
                    If cCtrlGrid.DataSource IsNot Nothing Then
                        Dim xmlSubor As String = Adresar & "pivv__" & ctrlLay.Name & "_" & panPivot.Name & "_" & panPivot.NazovPracovnehoPrvku & ".xml"
                        Dim xmlSubor_Nastav As String = Adresar & "pivs__" & ctrlLay.Name & "_" & panPivot.Name & "_" & panPivot.NazovPracovnehoPrvku & ".xml"
                        If Not String.IsNullOrEmpty(panPivot.SpravcaRozlozeni.AktualnyXmlSubor) Then
                            xmlSubor = panPivot.SpravcaRozlozeni.AktualnyXmlSubor
                            xmlSubor_Nastav = panPivot.SpravcaRozlozeni.AktualnyXmlSubor
                        End If

                        If lLayoutAction = LayoutAction.Save Then

                            cCtrlGrid.SaveLayoutToXml(xmlSubor, OptionsLayoutBase.FullLayout)
                            SaveRestorePivotGridNastavenia(LayoutAction.Save, xmlSubor_Nastav, cCtrlGrid)

                        Else
                            ' LayoutNacitany is set only when the restore succeeds; errors are
                            ' ignored and leave the pivot as it was.
                            If My.Computer.FileSystem.FileExists(xmlSubor) = True Then

                                Try
                                    cCtrlGrid.RestoreLayoutFromXml(xmlSubor, LFormulara.GridViewOptionsOrginal)

                                    panPivot.LayoutNacitany = True
                                    SaveRestorePivotGridNastavenia(LayoutAction.Restore, xmlSubor_Nastav, cCtrlGrid)
                                Catch ex As Exception

                                End Try

                            End If

                        End If
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Only schedulers with a Storage are handled; names include the panel and
        ''' NazovPracovnehoPrvku, e.g. "kalv__lay1_panK_W.xml" for work item "W".
        ''' </summary>
        Public Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, panKalendar As uPanelKalendar)
            Dim cScheduler As bSchedulerControl
            For Each ctrl As Control In panKalendar.Controls
                If ctrl.GetType Is GetType(bSchedulerControl) Then
                    cScheduler = CType(ctrl, bSchedulerControl)
                    If cScheduler.Storage IsNot Nothing Then
                        Dim xmlSubor As String = Adresar & "kalv__" & ctrlLay.Name & "_" & panKalendar.Name & "_" & panKalendar.NazovPracovnehoPrvku & ".xml"
                        Dim xmlSubor_Nastav As String = Adresar & "kals__" & ctrlLay.Name & "_" & panKalendar.Name & "_" & panKalendar.NazovPracovnehoPrvku & ".xml"

                        If lLayoutAction = LayoutAction.Save Then
                            cScheduler.SaveLayoutToXml(xmlSubor)
                        Else
                            If My.Computer.FileSystem.FileExists(xmlSubor) = True Then
                                Try
                                    cScheduler.RestoreLayoutFromXml(xmlSubor)
                                    ' UseAsyncMode is switched off after every successful restore,
                                    ' overriding any value the file contained.
                                    cScheduler.OptionsBehavior.UseAsyncMode = False
                                    panKalendar.LayoutNacitany = True
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Walks the panel's BLayoutControl1 children. A scheduler uses kalTv files and a
        ''' bResourcesTree uses treeRv files, so both can be saved for the same panel. Restores mark
        ''' the panel as loaded only on success.
        ''' </summary>
        Public Sub SaveRestorePanel(lLayoutAction As LayoutAction, ctrlLay As Object, lpanel As uPanelResourceTree)
            Dim cScheduler As bSchedulerControl
            Dim xmlSubor As String
            Dim xmlSubor_Nastav As String
            Dim xmlSubor_Texty As String

            For Each ctrl As Control In lpanel.BLayoutControl1.Controls
                If ctrl.GetType Is GetType(bSchedulerControl) Then
                    cScheduler = CType(ctrl, bSchedulerControl)
                    If cScheduler.Storage IsNot Nothing Then
                        xmlSubor = Adresar & "kalTv__" & ctrlLay.Name & "_" & lpanel.Name & "_" & lpanel.NazovPracovnehoPrvku & ".xml"
                        xmlSubor_Nastav = Adresar & "kalts__" & ctrlLay.Name & "_" & lpanel.Name & "_" & lpanel.NazovPracovnehoPrvku & ".xml"

                        If lLayoutAction = LayoutAction.Save Then
                            cScheduler.SaveLayoutToXml(xmlSubor)
                        Else
                            If My.Computer.FileSystem.FileExists(xmlSubor) = True Then
                                Try
                                    cScheduler.RestoreLayoutFromXml(xmlSubor)
                                    cScheduler.OptionsBehavior.UseAsyncMode = False
                                    lpanel.LayoutNacitany = True
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End If
                End If

                If ctrl.GetType Is GetType(bResourcesTree) Then
                    Dim prv As bResourcesTree = CType(ctrl, bResourcesTree)
                    xmlSubor = Adresar & "treeRv__" & ctrlLay.Name & "_" & lpanel.Name & ".xml"
                    xmlSubor_Nastav = Adresar & "treeRs__" & ctrlLay.Name & "_" & lpanel.Name & ".xml"
                    xmlSubor_Texty = Adresar & "treeRn__" & ctrlLay.Name & "_" & lpanel.Name & ".xml"
                    If lLayoutAction = LayoutAction.Save Then
                        prv.SaveLayoutToXml(xmlSubor, OptionsLayoutBase.FullLayout)
                    Else
                        If My.Computer.FileSystem.FileExists(xmlSubor) = True Then
                            Try
                                prv.RestoreLayoutFromXml(xmlSubor, LFormulara.GridViewOptionsOrginal)
                                lpanel.LayoutNacitany = True
                            Catch ex As Exception

                            End Try

                        End If
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Ulozi jedno nastavenie gridcontrolu
        ''' </summary>
        ''' <param name="lLayoutAction"></param>
        ''' <param name="ctrlLay"></param>
        ''' <param name="panGrid">Panel mrizka</param>
        ''' <param name="BarManagerName"></param>
        ''' <remarks></remarks>
        Private Sub SaveRestoreBar(lLayoutAction As LayoutAction, ctrlLay As bLayoutControl, panGrid As uPanelGrid, BarManagerName As String)
            ' The file name includes the bar manager name; both saving and restoring require
            ' UkladatBarLayout on the panel.
            Dim BarSubor As String = Adresar & "bar__" & ctrlLay.Name & "_" & panGrid.Name & "_" & BarManagerName & ".xml"
            If lLayoutAction = LayoutAction.Save Then
                If panGrid.UkladatBarLayout = True Then panGrid.BarManagerGrid.SaveLayoutToXml(BarSubor)
            Else
                If panGrid.UkladatBarLayout = True Then
                    If My.Computer.FileSystem.FileExists(BarSubor) = True Then
                        Try
                            panGrid.BarManagerGrid.RestoreLayoutFromXml(BarSubor)
                        Catch ex As Exception

                        End Try
                    End If
                End If
            End If
        End Sub


        Public Sub SaveRestoreGridViewNastavenia(lLayoutAction As LayoutAction, xmlSubor As String, panGrid As uPanelGrid, ctrlGridView As GridView)
            ' One GridViewNastavenia instance is shared by all grids of this helper; Subor is
            ' reassigned per call.
            oGridViewNastavenia.Subor = xmlSubor
            If lLayoutAction = LayoutAction.Save Then
                ' aktualna hodnota
                If panGrid.JeVoFiltracnomRiadku Then
                    panGrid.AktivnyRowGriduOID = DirectCast(panGrid.GridView, IGridViewSun).MoveHistory.GetLastRow
                End If
                ' The active row is stored as text and read back with New Guid, so it has to be a
                ' Guid string.
                oGridViewNastavenia.AktivnyRiadok = panGrid.AktivnyRowGriduOID.ToString
                oGridViewNastavenia.PrvyRiadokIndex = panGrid.GridView.TopRowIndex
                oGridViewNastavenia.GridColumnVer = panGrid.GridColumnVersion
                oGridViewNastavenia.QuickSearchEnabled = panGrid.QuickSearchEnabled
                oGridViewNastavenia.GridStatusBar = panGrid.GridStatusBar
                If panGrid.SplitContainerControl1 IsNot Nothing Then
                    ' Splitter position and width are stored only when the panel has a split
                    ' container.
                    oGridViewNastavenia.PanelFilteringWidth = panGrid.SplitContainerControl1.SplitterPosition
                    oGridViewNastavenia.PanelWidth = panGrid.SplitContainerControl1.Width
                End If
                oGridViewNastavenia.Uloz()
            Else
                oGridViewNastavenia.Nacitaj()

                If oGridViewNastavenia.AktivnyRiadok IsNot Nothing Then
                    panGrid.NacitaneFocusedRowGuid = New Guid(oGridViewNastavenia.AktivnyRiadok)
                    panGrid.NacitanyPrvyRiadokIndex = oGridViewNastavenia.PrvyRiadokIndex
                End If
                ' Zero means no stored splitter, so the panel keeps its current position.
                If oGridViewNastavenia.PanelFilteringWidth > 0 Then panGrid.SplitterPosition = oGridViewNastavenia.PanelFilteringWidth

                panGrid.GridColumnVersion = oGridViewNastavenia.GridColumnVer
                panGrid.QuickSearchEnabled = oGridViewNastavenia.QuickSearchEnabled
                panGrid.GridStatusBar = oGridViewNastavenia.GridStatusBar
                ' 0 leaves the status bar alone, 1 shows it and any other value hides it, e.g. 2
                ' gives Visible False; panels without bars are skipped.
                If panGrid.GridStatusBar <> 0 And panGrid.BezBarov = False Then panGrid.BarStatic.Visible = CBool(IIf(panGrid.GridStatusBar = 1, True, False))
            End If
        End Sub


        Public Sub SaveRestoreGridViewControlNastavenia(lLayoutAction As LayoutAction, xmlSubor As String, panGrid As uPanelGrid, ctrlGridView As GridView)
            ' Same as the tree overload; the panel writes or reads its own control settings file.
            If lLayoutAction = LayoutAction.Save Then
                panGrid.SaveControls(xmlSubor)
            Else
                panGrid.RestoreControls(xmlSubor)
            End If
        End Sub


        Public Sub SaveRestorePivotGridNastavenia(lLayoutAction As LayoutAction, xmlSubor As String, panGrid As bPivotGridControl)
        End Sub
    End Class

    Public Class LayoutFormOknoPoziciaBase
        Inherits Nastavenia

        ''' <summary>
        ''' Form whose bounds are read on save and written back by Aplikuj.
        ''' </summary>
        Private ReadOnly Formular As System.Windows.Forms.Form

        Public Property FormTop() As Integer
        Public Property FormLeft() As Integer
        Public Property FormWidth() As Integer
        Public Property FormHeight() As Integer
        Public Property FormWindowState() As Integer

        Public Sub New(ByVal pForm As System.Windows.Forms.Form, ByVal pADE As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New()
            Formular = pForm
            Me.Subor = System.IO.Path.Combine(pADE.Cesty.SettingsUzivatel(pADE.AktualnyUzivatel.LoginMeno), pForm.Name, String.Format("location_{0}.xml", My.Computer.Name))
        End Sub

        Public Sub New(ByVal pForm As System.Windows.Forms.Form, ByVal pSubor As String)
            MyBase.New()
            Formular = pForm
            Me.Subor = pSubor
        End Sub

        ''' <summary>
        ''' The rectangle is captured only in Normal state, so a maximized form keeps its last
        ''' normal bounds in the file while its state is updated.
        ''' </summary>
        Public Overrides Sub Uloz()
            Me.FormWindowState = Formular.WindowState
            If Formular.WindowState = Windows.Forms.FormWindowState.Normal Then
                Me.FormTop = Formular.Top
                Me.FormLeft = Formular.Left
                Me.FormWidth = Formular.Width
                Me.FormHeight = Formular.Height
            End If
            MyBase.Uloz()
        End Sub

        ''' <summary>
        ''' The state is applied first; bounds are set only if the form ends up Normal.
        ''' </summary>
        Public Sub Aplikuj()
            Formular.WindowState = Me.FormWindowState
            If Formular.WindowState = Windows.Forms.FormWindowState.Normal Then
                Formular.Top = Me.FormTop
                Formular.Left = Me.FormLeft
                Formular.Width = Me.FormWidth
                Formular.Height = Me.FormHeight
            End If
        End Sub

        Public Sub NacitajAplikuj()
            ' A missing file leaves the form as it is.
            If Not My.Computer.FileSystem.FileExists(Me.Subor) Then Exit Sub
            Nacitaj()
            Aplikuj()
        End Sub
    End Class

    Public Class LayoutFormOknoPozicia
        Inherits Nastavenia
        ''' <summary>
        ''' Set by UlozDefNasilu so an MDI child still writes a file, carrying the "**" marker
        ''' instead of its bounds.
        ''' </summary>
        Public ZnackovaciSubor As Boolean
        Private LFormulara As LayFormulara
        ''' <summary>
        ''' Initial top and left of 80 apply until a file is loaded or the form is saved.
        ''' </summary>
        Private _FormTop As Integer = 80
        Private _FormLeft As Integer = 80
        Private _FormWidth As Integer
        Private _FormHeight As Integer
        Private _FormWindowState As Integer
        Private _Znacka As String


        Public Property FormTop() As Integer
            Get
                Return _FormTop
            End Get
            Set(ByVal value As Integer)
                _FormTop = value
            End Set
        End Property
        Public Property FormLeft() As Integer
            Get
                Return _FormLeft
            End Get
            Set(ByVal value As Integer)
                _FormLeft = value
            End Set
        End Property

        Public Property FormWidth() As Integer
            Get
                Return _FormWidth
            End Get
            Set(ByVal value As Integer)
                _FormWidth = value
            End Set
        End Property
        Public Property FormHeight() As Integer
            Get
                Return _FormHeight
            End Get
            Set(ByVal value As Integer)
                _FormHeight = value
            End Set
        End Property
        Public Property FormWindowState() As Integer
            Get
                Return _FormWindowState
            End Get
            Set(ByVal value As Integer)
                _FormWindowState = value
            End Set
        End Property

        Public Sub New(LayFormulara As LayFormulara)
            LFormulara = LayFormulara
        End Sub

        Public Overrides Sub Nacitaj()
            ' MDI children never load a position.
            If CType(LFormulara.Formular, System.Windows.Forms.Form).IsMdiChild Then Exit Sub

            Dim poz As Boolean
            ' If no machine-specific file exists, "location.xml" in the same folder is copied to
            ' it; with neither present nothing is loaded.
            If My.Computer.FileSystem.FileExists(Me.Subor) = False Then
                Dim defaultSubor As String
                defaultSubor = TKTString.AddBs(System.IO.Path.GetDirectoryName(Me.Subor)) & "location.xml"
                If My.Computer.FileSystem.FileExists(defaultSubor) = False Then Exit Sub
                System.IO.File.Copy(defaultSubor, Me.Subor)
            End If
            MyBase.Nacitaj()
            ' The loaded fields are passed ByRef, so any clamping done by PreverPoziciuOkna is
            ' written straight into them.
            poz = PreverPoziciuOkna(Me._FormTop, Me._FormLeft, Me._FormHeight, Me._FormWidth)

            If poz = True Then
                ' Forms with NoRestoreSaveFormPosition keep their own location, but still get the
                ' stored size below.
                If LFormulara.Formular.NoRestoreSaveFormPosition = False Then
                    LFormulara.Formular.Top = Me._FormTop
                    LFormulara.Formular.Left = Me._FormLeft
                End If
            End If

            Dim lHeight, lWidth As Integer
            lWidth = LFormulara.Formular.Width
            If lWidth > 800 Then lWidth = 800
            lHeight = LFormulara.Formular.Height
            If lHeight > 600 Then lHeight = 600

            ' Size is applied only when the position check passed.
            If poz = True Then
                LFormulara.Formular.Width = Me._FormWidth
                LFormulara.Formular.Height = Me._FormHeight
            End If
        End Sub

        ''' <summary>
        ''' Pokial zmenil rozlisenie a podobne, premiestni croiky okna na viditelny obrazovky
        ''' </summary>
        '''<paramref name="lTop"></paramref>
        '''<paramref name="lLeft"></paramref>
        '''<paramref name="lHeight"></paramref>
        ''' <param name="lWidth"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function PreverPoziciuOkna(ByRef lTop As Integer, ByRef lLeft As Integer, ByRef lHeight As Integer, ByRef lWidth As Integer) As Boolean
            'cela plocha vsetkych screen
            Dim TotalRectangle As System.Drawing.Rectangle
            'Pozicia okna
            Dim WinRectangle As New System.Drawing.Rectangle(lLeft, lTop, lWidth, lHeight)
            ' Returns True at once if one screen's working area holds the whole window. Otherwise
            ' it tests a rectangle from (0,0) whose width is the sum of all working areas and
            ' whose height is that of the primary screen or the screen holding the top-left
            ' corner. If the window falls outside that rectangle, it is moved or shrunk to fit and
            ' tested again.
            Dim PrekresleneRozsahy As Boolean = False

            Dim TotalWidth As Integer = 0  ' hladany rozsah screen

            ' Starts at the primary screen's height; the loop replaces it with the height of the
            ' screen that contains the window's top-left corner.
            Dim TotalHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height

            'all screens
            For Each obrazovka As Screen In Screen.AllScreens
                TotalWidth = TotalWidth + obrazovka.WorkingArea.Width
                If obrazovka.WorkingArea.Contains(WinRectangle) Then
                    'V jedna screen sa Vojde
                    Return True
                Else
                    If obrazovka.WorkingArea.Contains(lLeft, lTop) Then
                        TotalHeight = obrazovka.WorkingArea.Height
                    End If
                End If
            Next
            ' The combined area is anchored at (0,0), so monitors at negative coordinates fall
            ' outside it and the clamping below moves such windows back.
            TotalRectangle = New System.Drawing.Rectangle(0, 0, TotalWidth, TotalHeight)
            If TotalRectangle.Contains(WinRectangle) Then
                ' v ploche viacerich monitorov
                PrekresleneRozsahy = True
            Else
                ' Negative coordinates are first pulled to zero.
                If lLeft < 0 Then lLeft = 0
                If lTop < 0 Then lTop = 0

                ' Bottom overflow: the window moves up if it is shorter than the area, else it is
                ' cut to full height at top 0.
                If TotalRectangle.Contains(lLeft, lTop + lHeight) = False Then

                    If lHeight < TotalHeight Then
                        lTop = TotalHeight - lHeight
                    Else
                        lHeight = TotalHeight
                        lTop = 0
                    End If
                End If

                ' Example: one 1920x1040 area, window at left 1800, top 100, 400x300. The right
                ' edge 2200 is outside, so left becomes 1920-400 = 1520 and the rectangle
                ' (1520,100,400,300) fits, returning True.
                If TotalRectangle.Contains(lLeft + lWidth, lTop) = False Then
                    If lWidth < TotalWidth Then
                        lLeft = TotalWidth - lWidth
                    Else
                        lWidth = TotalWidth
                        lLeft = 0
                    End If
                End If
                PrekresleneRozsahy = True
                WinRectangle = New System.Drawing.Rectangle(lLeft, lTop, lWidth, lHeight)

                ' Still outside after clamping (e.g. zero-size data) gives False, and Nacitaj then
                ' leaves the form where it is.
                If TotalRectangle.Contains(WinRectangle) = False Then PrekresleneRozsahy = False

            End If
            Return PrekresleneRozsahy
        End Function

        Public Overrides Sub Uloz()

            ' MDI children write only the marker file during UlozDefNasilu and otherwise save
            ' nothing.
            If CType(LFormulara.Formular, System.Windows.Forms.Form).IsMdiChild Then
                If ZnackovaciSubor = True Then
                    _Znacka = "**"
                    MyBase.Uloz()
                End If
                Exit Sub
            End If
            If LFormulara.Formular.WindowState = Windows.Forms.FormWindowState.Normal Then
                Me._FormTop = LFormulara.Formular.Top
                Me._FormLeft = LFormulara.Formular.Left
                Me._FormWidth = LFormulara.Formular.Width
                Me._FormHeight = LFormulara.Formular.Height
            Else
                ' Not in Normal state: the bounds from before maximizing are used if recorded.
                ' Otherwise top and left 100 with MinimumSize, e.g. a maximized form with
                ' MinimumSize 640x480 saves 100,100,640,480.
                Me._FormTop = 100
                Me._FormLeft = 100
                If LFormulara.Formular.RectPredMaximize.IsEmpty = False Then
                    Me._FormTop = LFormulara.Formular.RectPredMaximize.Top
                    Me._FormLeft = LFormulara.Formular.RectPredMaximize.Left
                    Me._FormWidth = LFormulara.Formular.RectPredMaximize.Width
                    Me._FormHeight = LFormulara.Formular.RectPredMaximize.Height
                Else
                    Me._FormWidth = LFormulara.Formular.MinimumSize.Width
                    Me._FormHeight = LFormulara.Formular.MinimumSize.Height
                End If

            End If
            ' The window state is stored as its integer value, e.g. 2 for Maximized.
            Me._FormWindowState = CType(LFormulara.Formular, System.Windows.Forms.Form).WindowState
            MyBase.Uloz()
        End Sub
    End Class

    Private Class GridViewNastavenia
        Inherits Nastavenia

        ''' <summary>
        ''' Values persisted by SaveRestoreGridViewNastavenia in a grs file; reading and writing is
        ''' done by the Nastavenia base through Subor.
        ''' </summary>
        Private _panelFilteringWidth As Integer
        Private _panelWidth As Integer
        Private _aktivnyRiadok As String
        Private _GridColumnVer As String ' je zoznam Public Field, ktorých dlžka sa musí zmestiť na BigString
        Private _quickSearchEnabled As Boolean
        Private _GridStatusBar As Integer

        Private _PrvyRiadokIndex As Integer
        Public Property AktivnyRiadok() As String
            Get
                Return _aktivnyRiadok
            End Get
            Set(value As String)
                _aktivnyRiadok = value
            End Set
        End Property
        Public Property PanelFilteringWidth() As Integer
            Get
                Return _panelFilteringWidth
            End Get
            Set(value As Integer)
                _panelFilteringWidth = value
            End Set
        End Property

        Public Property GridColumnVer() As String
            Get
                Return _GridColumnVer
            End Get
            Set(value As String)
                _GridColumnVer = value
            End Set
        End Property
        Public Property PanelWidth() As Integer
            Get
                Return _panelWidth
            End Get
            Set(value As Integer)
                _panelWidth = value
            End Set
        End Property

        Public Property GridStatusBar() As Integer
            Get
                Return _GridStatusBar
            End Get
            Set(value As Integer)
                _GridStatusBar = value
            End Set
        End Property
        Public Property QuickSearchEnabled() As Boolean
            Get
                Return _quickSearchEnabled
            End Get
            Set(value As Boolean)
                _quickSearchEnabled = value
            End Set
        End Property

        Public Property PrvyRiadokIndex() As Integer
            Get
                Return _PrvyRiadokIndex
            End Get
            Set(value As Integer)
                _PrvyRiadokIndex = value
            End Set
        End Property

        Public Sub New()

        End Sub

        Public Overrides Sub Nacitaj()
            MyBase.Nacitaj()
        End Sub

        Public Overrides Sub Uloz()
            MyBase.Uloz()
        End Sub
    End Class

    Public Enum LayoutAction
        ''' <summary>
        ''' Save is 0 and Restore is 1. Several branches in this class test only for Save and treat
        ''' every other value as a restore.
        ''' </summary>
        Save
        Restore
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> NASTAV = 1000
    End Enum


    ''' <summary>
    ''' Set once Dispose has run so repeated calls do nothing.
    ''' </summary>
    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            ' Only references are dropped; the form and its controls are not disposed here.
            If disposing Then
                ' dispose managed state (managed objects)
                oAplikaciaData = Nothing
                _Formular = Nothing
                OknoPozicia = Nothing
                OknoPrvky = Nothing
                MainLayControl = Nothing
                MainPanelGrid = Nothing
                MainbXtraTabControl = Nothing
            End If

            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in 'Dispose(disposing As Boolean)' method
        Dispose(disposing:=True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Prevedie adresár do správneho jazyka, keď nie je v správnom jazyku, skopíruje ho tam
    ''' Nie je robené kopírovanie obrázkou
    ''' </summary>
    ''' <param name="NovyAdresar">Nový adrešár s napr. SK</param>
    ''' <param name="staryadresar">Staré Settings_Sk</param>
    ''' <param name="kdeJeSeting"></param>
    ''' <returns>Vrátils pravdu či sa to podarilo</returns>
    ''' <remarks></remarks>
    Public Shared Function preverAdresarSK(NovyAdresar As String, staryAdresar As String, kdeJeSeting As String) As Boolean
        ' If the new folder exists the result is True. If neither folder exists, the new one is
        ' created and True is returned. Otherwise the old folder is renamed to SETTINGS_SK,
        ' recreated empty, and the renamed one is moved to the new path. The result is True only
        ' when the renamed folder is found at kdeJeSeting & "SETTINGS_SK"; a failed rename gives
        ' False.
        Dim ok As Boolean = False
        If Not My.Computer.FileSystem.DirectoryExists(NovyAdresar) Then
            If Not My.Computer.FileSystem.DirectoryExists(staryAdresar) Then
                ' neexistuje sksetting ani settings ide sa s novým anjpv
                My.Computer.FileSystem.CreateDirectory(NovyAdresar)
                Return True
            End If
            Dim NepremenujeAdresar As Boolean = False
            'chyba sk
            Dim stratyZnameAdresar As String = "SETTINGS_SK"
            Dim CestaStaryZnameAdresar As String = String.Format("{0}{1}", kdeJeSeting, stratyZnameAdresar)
            If Not My.Computer.FileSystem.DirectoryExists(NovyAdresar) Then
                Try
                    ' RenameDirectory keeps the folder in its current parent, so the move below
                    ' depends on that parent matching kdeJeSeting.
                    My.Computer.FileSystem.RenameDirectory(staryAdresar, stratyZnameAdresar)
                Catch ex As Exception
                    NepremenujeAdresar = True
                    ok = False
                End Try
            End If
            If NepremenujeAdresar = False Then
                If My.Computer.FileSystem.DirectoryExists(CestaStaryZnameAdresar) Then
                    ' The old path is recreated empty after the rename, so code that still expects
                    ' it finds a folder.
                    My.Computer.FileSystem.CreateDirectory(staryAdresar)
                    My.Computer.FileSystem.MoveDirectory(CestaStaryZnameAdresar, NovyAdresar)
                    ok = True
                End If
            End If

        Else
            ok = True
        End If
        Return ok

    End Function


    Public ReadOnly Property Formular As bXtraForm
        Get
            Return _Formular
        End Get
    End Property

    Public Property AktivnyPohlad() As String
        Get
            Return _AktivnyPohlad
        End Get
        Set(ByVal value As String)
            _AktivnyPohlad = value
        End Set
    End Property


    ''' <summary>
    ''' A getter with a side effect: it clears only _Cesta and returns True, which makes the next
    ''' read of Cesta rebuild both folders; _CestaZDatProstr is not cleared.
    ''' </summary>
    Public ReadOnly Property NulujCesta() As Boolean
        Get
            _Cesta = ""

            Return True
        End Get
    End Property
    Public ReadOnly Property Cesta() As String
        Get
            ' Rebuilt whenever either cached folder is empty. The folder name is form name plus
            ' TypLayout plus NadradeneOkno, e.g. "frmA_L2".
            If String.IsNullOrEmpty(_Cesta) Or String.IsNullOrEmpty(_CestaAll) Then
                Dim FormNazov As String

                FormNazov = Formular.Name
                If Not String.IsNullOrEmpty(Formular.TypLayout) Then
                    _TypLayout = Formular.TypLayout
                    FormNazov = FormNazov & "_" & _TypLayout
                End If

                If Not String.IsNullOrEmpty(Formular.NadradeneOkno) Then
                    _NadradeneOknoName = Formular.NadradeneOkno
                    FormNazov = FormNazov & "_" & _NadradeneOknoName
                End If
                Dim CestaDP As String = ""
                ' Base path is the application's startup folder unless the configuration supplies
                ' CestaDatoveProstredia.
                Dim CestaDatoveProstredia As String = TKTString.AddBs(System.Windows.Forms.Application.StartupPath)
                If oAplikaciaData IsNot Nothing Then
                    CestaDP = oAplikaciaData.SpolocneAppBase.CestaDP
                    If Not String.IsNullOrEmpty(oAplikaciaData.AplikaciaCfg.CestaDatoveProstredia) Then CestaDatoveProstredia = oAplikaciaData.AplikaciaCfg.CestaDatoveProstredia
                End If


                If oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                    ' i holds the login of the current user, or of the group as returned by
                    ' AktualnyUzivatelAleboSkupina, and names the personal folder.
                    Dim i As String = DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData).LoginMeno
                    Dim JazykPrefix As String = $"{oAplikaciaData.SpolocneAppBase.SkratkaJazyka.ToString}\"
                    ' The language prefix is used only for the "Settings" folder and only when
                    ' preverAdresarSK succeeds; other settings folders never get it.
                    If Formular.SettingsDir = "Settings" Then
                        If Not LayFormulara.preverAdresarSK($"{CestaDatoveProstredia}SK{CestaDP}\{Formular.SettingsDir}",
                                                                                                     $"{CestaDatoveProstredia}{CestaDP}\{Formular.SettingsDir}",
                                                                                                     $"{CestaDatoveProstredia}") Then
                            JazykPrefix = ""
                        End If
                    Else
                        JazykPrefix = ""
                    End If

                    _Cesta = $"{CestaDatoveProstredia}{JazykPrefix}{CestaDP}\{Formular.SettingsDir}\{i}\{FormNazov}\"

                    If Not My.Computer.FileSystem.DirectoryExists(_Cesta) Then My.Computer.FileSystem.CreateDirectory(_Cesta)

                    _CestaAll = $"{CestaDatoveProstredia}{JazykPrefix}{CestaDP}\{Formular.SettingsDir}\(All)\{FormNazov}\"

                    If Not My.Computer.FileSystem.DirectoryExists(_CestaAll) Then My.Computer.FileSystem.CreateDirectory(_CestaAll)
                Else
                    ' Without application data or a current user both folders are the same
                    ' Settings\Default path under the base.
                    _Cesta = CestaDatoveProstredia & "Settings\Default\" & FormNazov & "\"
                    _CestaAll = CestaDatoveProstredia & "Settings\Default\" & FormNazov & "\"
                End If
            End If

            ' JeSpolocny decides at every read whether the personal or the shared folder is
            ' returned.
            Return IIf(JeSpolocny = False, _Cesta, _CestaAll).ToString
        End Get
    End Property

    Public ReadOnly Property CestaZDatProstr() As String
        Get
            ' Computed once and cached. It starts from the _Cesta field, not the Cesta property,
            ' so Cesta must already have been read. A subfolder named after the data environment,
            ' or "DB_" plus the database name, is appended and created.
            If String.IsNullOrEmpty(_CestaZDatProstr) Then
                _CestaZDatProstr = _Cesta
                If oAplikaciaData IsNot Nothing Then
                    Dim Prefix = ""
                    If Not String.IsNullOrEmpty(oAplikaciaData.AktualneDatoveProstredie.Nazov) Then
                        Prefix = TKTString.KorektnyNazovSuboru(oAplikaciaData.AktualneDatoveProstredie.Nazov)
                    Else
                        Prefix = "DB_" & TKTString.KorektnyNazovSuboru(oAplikaciaData.AktualneDatoveProstredie.Databaza)
                    End If

                    If Not String.IsNullOrEmpty(Prefix) Then
                        _CestaZDatProstr = $"{_Cesta}{Prefix}\"
                        If Not My.Computer.FileSystem.DirectoryExists(_CestaZDatProstr) Then My.Computer.FileSystem.CreateDirectory(_CestaZDatProstr)
                    End If

                End If
            End If
            Return _CestaZDatProstr
        End Get
    End Property


    ''' <summary>
    ''' JeSpolocny stays at the new value after the call, so later saves also use the chosen folder.
    ''' </summary>
    Public Sub NacitajNasilu(lJeSpolocny As Boolean, lJePredDefinovany As Boolean)
        JeSpolocny = lJeSpolocny
        Nacitaj(lJePredDefinovany)
    End Sub

    Public Sub SaveRestoreGridViewControlNastavenia(lLayoutAction As LayoutAction, xmlSubor As String, panGrid As uPanelGrid, ctrlGridView As GridView)
        OknoPrvky.SaveRestoreGridViewControlNastavenia(lLayoutAction, xmlSubor, panGrid, ctrlGridView)
    End Sub
    Public Sub Nacitaj(lJePredDefinovany As Boolean)

        ' Position is always loaded; controls are loaded only for forms that are not predefined
        ' and have LayNewPouzit set.
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub
        OknoPozicia.Subor = Me.OknoPoziciaSubor

        ' Assigning Adresar validates the name and creates the view folder before anything is
        ' read.
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"
        OknoPozicia.Nacitaj()


        If lJePredDefinovany = False And _Formular.LayNewPouzit = True Then OknoPrvky.Nacitaj()

    End Sub

    Public Sub NacitajDefNasilu(NovaCesta As String, AktivnyPohlad As String)
        If String.IsNullOrEmpty(NovaCesta) Then Exit Sub
        Dim DefaultOknoPozicia As String
        Dim DefaultPrvky As String

        ' The current position file and folder are kept so the Finally block can point the helpers
        ' back, even if loading fails.
        DefaultOknoPozicia = OknoPozicia.Subor
        DefaultPrvky = OknoPrvky.Adresar
        Try
            ' NovaCesta carries no trailing separator, as PripravCestuDef returns it, so the
            ' separators are added here.
            OknoPozicia.Subor = NovaCesta & "\location" & PrihlasenePC & ".xml"
            OknoPrvky.Adresar = NovaCesta & "\" & AktivnyPohlad & "\"
            OknoPozicia.Nacitaj()
            OknoPrvky.Nacitaj()
        Finally
            OknoPozicia.Subor = DefaultOknoPozicia
            ' ObnovAdresar puts the folder back without validation or directory creation.
            OknoPrvky.ObnovAdresar(DefaultPrvky)
        End Try
    End Sub


    Public Sub UlozDefNasilu(NovaCesta As String, AktivnyPohlad As String)
        If String.IsNullOrEmpty(NovaCesta) Then Exit Sub
        Dim f = IO.Path.Combine(NovaCesta, "location" & PrihlasenePC & ".xml")
        ' A read-only target file is reported to the user and nothing is written.
        If SQSubor.JeSuborReadOnly(f) = SQSubor.eTypReadOnly.ReadOnly Then
            Info.OznamSourcesafe(1, f, My.Resources.Skúste_odstrániť_zámok_ReadOnl)
            Exit Sub
        End If
        Dim DefaultOknoPozicia As String
        Dim DefaultPrvky As String
        DefaultOknoPozicia = OknoPozicia.Subor
        DefaultPrvky = OknoPrvky.Adresar
        OknoPozicia.Subor = f
        OknoPrvky.Adresar = NovaCesta & "\" & AktivnyPohlad & "\"
        ' With the marker flag on, an MDI child still writes a position file; the flag is cleared
        ' right after the position save.
        OknoPozicia.ZnackovaciSubor = True
        OknoPozicia.Uloz()
        ' Controls are saved only if JeMozneUkladatRozlozenie allows it; that result becomes
        ' OknoPrvky.Ukladat.
        OknoPrvky.Uloz(JeMozneUkladatRozlozenie())
        OknoPozicia.ZnackovaciSubor = False
        OknoPozicia.Subor = DefaultOknoPozicia
        ' Assigned through the setter, so the previous folder is validated again on the way back.
        OknoPrvky.Adresar = DefaultPrvky

    End Sub
    Public Function PripravCestuDef(NovaCesta As String) As String
        If String.IsNullOrEmpty(NovaCesta) Then Return ""
        ' Example: NovaCesta "D:\Def\", form "frmA", TypLayout "L2" give "D:\Def\frmA_L2" without
        ' a trailing separator. As a side effect _TypLayout and _NadradeneOknoName are updated.
        Dim Nazov = Formular.Name
        If Not String.IsNullOrEmpty(Formular.TypLayout) Then
            _TypLayout = Formular.TypLayout
            Nazov += ("_" & _TypLayout)
        End If

        If Not String.IsNullOrEmpty(Formular.NadradeneOkno) Then
            _NadradeneOknoName = Formular.NadradeneOkno
            Nazov += ("_" & _NadradeneOknoName)
        End If
        Return NovaCesta & Nazov
    End Function

    Public Sub Uloz(lJeSpolocny As Boolean, lJePreddefinovany As Boolean, Optional nasilu As Boolean = False, Optional OtazkaPriUlozeniSpolocneho As Boolean = True)
        ' NasiluUloz forces layout control files to be written during this save and is cleared
        ' again at the end.
        OknoPrvky.NasiluUloz = nasilu
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub
        ' JeSpolocny is set before any path is built, so Cesta and the grid file names below use
        ' the chosen folder.
        JeSpolocny = lJeSpolocny
        UlozRozlozenieOknaPozicie()
        ' Predefined layouts save only the window position; control layouts are left untouched.
        If lJePreddefinovany = False Then
            OknoPrvky.Uloz(JeMozneUkladatRozlozenie(OtazkaPriUlozeniSpolocneho))
        End If
        OknoPrvky.NasiluUloz = False
    End Sub

    Public Sub UlozRozlozenieOknaPozicie()
        OknoPozicia.Subor = Me.Cesta & "location" & PrihlasenePC & ".xml"
        ' Also sets OknoPrvky.Adresar, which Uloz relies on before saving controls.
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"

        OknoPozicia.Uloz()
    End Sub

    Public Sub ResetDefault()
        ' The flag is on only for this restore pass and is switched off right after.
        OknoPrvky.TrebaReset = True
        OknoPrvky.ResetDefault()
        OknoPrvky.TrebaReset = False
    End Sub

    Public Function OtazkaNaUlozenieRozlozenia(lAktivnyPohlad As String, loknoname As String) As Boolean
        ' Asks yes/no, showing the view name and window title; the answer decides a save under the
        ' ask-the-user setting.
        OtazkaNaUlozenieRozlozenia = Info.Yn(My.Resources.V_okne_došlo_k_zmene_rozloženi, My.Resources.Rozloženie & lAktivnyPohlad, My.Resources.Okno & loknoname)
    End Function

    Public Sub Uloz()
        ' Full save: position to the machine-specific file, then controls gated by
        ' JeMozneUkladatRozlozenie.
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub

        OknoPozicia.Subor = Me.Cesta & "location" & PrihlasenePC & ".xml"
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"
        OknoPozicia.Uloz()
        OknoPrvky.Uloz(JeMozneUkladatRozlozenie())
    End Sub

    Public Sub UlozDoAdresara(lAdresar As String)
        If String.IsNullOrEmpty(lAdresar) Then Exit Sub
        ' Saves only controls, not the position, into the given folder; Adresar is not set back
        ' afterwards.
        OknoPrvky.Adresar = lAdresar & "\"
        ' Neprepisovat skips tab control files and per-user grid overlays, so those stay as
        ' already stored.
        OknoPrvky.Neprepisovat = True
        OknoPrvky.Uloz(JeMozneUkladatRozlozenie())
        OknoPrvky.Neprepisovat = False
    End Sub


    Public Function JeMozneUkladatRozlozenie(Optional OtazkaPriUlozeniSpolocneho As Boolean = True) As Boolean
        ' Outside shared mode (no shared group setting and JeSpolocny False), or without
        ' application data, the result is always True.
        Dim Obnov As Boolean = True
        Dim OpravaSpolocnehoPovolena As Boolean = True
        If oAplikaciaData IsNot Nothing Then
            If oAplikaciaData.AktualnyUzivatel?.Skupina.SpolocneNastavenia = True OrElse JeSpolocny Then
                If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                    ' In shared mode, a user without the PovolitOpravuSpolocnychPohladov right
                    ' cannot save, and this also blocks the menu-save case below.
                    If oAplikaciaData.AktualnyUzivatel.Pristup("PovolitOpravuSpolocnychPohladov") = False Then
                        Obnov = False
                        OpravaSpolocnehoPovolena = False
                    End If
                End If
                ' In hidden mode only the administrator login may save shared layouts.
                If oAplikaciaData.NastaveniaFw.Global.SkrytyRezim AndAlso oAplikaciaData.AktualnyUzivatel.LoginMeno <> My.Resources.Administrátor Then
                    Obnov = False
                Else
                    Select Case oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE

                        ' With NezobrazovatDotaznik a shared layout is saved only from the menu
                        ' and only with the repair right.
                        Case enumUladanieRozlozenia.NezobrazovatDotaznik
                            If IsSaveFromMenu And OpravaSpolocnehoPovolena Then
                                Obnov = True
                            Else
                                Obnov = False
                            End If
                        Case Else
                            ' With other settings the result stays True unless a forced save under
                            ' ZobrazovatDotazaOpytaj asks the user and the answer is No. Example:
                            ' forced save, ask setting, prompt allowed, user answers No gives
                            ' False.
                            If Obnov = True Then
                                If JeNutenUlozit Then
                                    If oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE = enumUladanieRozlozenia.ZobrazovatDotazaOpytaj And OtazkaPriUlozeniSpolocneho = True Then
                                        If OtazkaNaUlozenieRozlozenia(AktivnyPohlad, Formular.Text) Then
                                            Obnov = True
                                        Else
                                            Obnov = False
                                        End If
                                    End If
                                Else
                                    If oAplikaciaData.NastaveniaFw.Global.NeukladatRozloznieOknaE = enumUladanieRozlozenia.VzdyUlozit Then
                                        Obnov = True
                                    End If
                                End If
                            End If
                    End Select
                End If
                If MainPanelGrid?.SpravcaRozlozeni IsNot Nothing Then
                    If MainPanelGrid.SpravcaRozlozeni.MenilRozlozenie = False Then
                    End If
                End If
            End If
        End If
        ' The result becomes OknoPrvky.Ukladat, which gates writing the shared full grid layout.
        Return Obnov
    End Function

    Public Sub NacitajPanel(Panel As Object)
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub

        OknoPozicia.Subor = Me.Cesta & "location" & PrihlasenePC & ".xml"
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"
        ' Panel is typed Object, so the SaveRestorePanel overload is chosen at run time from its
        ' actual type; its parent serves as the container name.
        OknoPrvky.SaveRestorePanel(LayoutAction.Restore, Panel.Parent, Panel)
    End Sub

    Public Sub NacitajbUserObject(bUserObject As bXtraUserControl)
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub

        OknoPozicia.Subor = Me.Cesta & "location" & PrihlasenePC & ".xml"
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"
        ' Restores every layout control, panel and nested user control found inside the user
        ' control.
        OknoPrvky.XmlSaveRestore(LayoutAction.Restore, bUserObject.Controls)
    End Sub

    Public Sub UlozPanel(Panel As Object)
        If String.IsNullOrEmpty(Me.Cesta) Then Exit Sub

        OknoPozicia.Subor = Me.Cesta & "location" & PrihlasenePC & ".xml"
        OknoPrvky.Adresar = Me.Cesta & AktivnyPohlad & "\"
        ' Saving one panel skips JeMozneUkladatRozlozenie; the grid save uses whatever Ukladat
        ' value the last full save left.
        OknoPrvky.SaveRestorePanel(LayoutAction.Save, Panel.Parent, Panel)
    End Sub
End Class
