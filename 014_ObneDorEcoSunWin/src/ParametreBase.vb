' Builds the parameter window: a tree of setting pages on one side and the editor control for the
' focused page on the other. Derived forms fill the page list through addDoZoznam, with
' ZoznamPreLicencie adding the license branch. The Load handler turns that list into tree nodes
' and focuses the start page. Shown then hides or shows nodes from license and configuration
' flags. Each focus change goes through PrepniAktualne, which validates the current editor,
' disposes it and creates the next one from the node's stored editor type. The last page used is
' kept in shared fields for the rest of the process and is written to a per-user file on close.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

''' <summary>
''' A window that lists setting pages in a tree and hosts one page editor at a time; pages are
''' addressed everywhere by the integer Index of their struTree entry.
''' </summary>
Public Class ParametreBase

#Region "Inicializacia"
    ''' <summary>
    ''' Index of the last page shown in standard mode, shared by all instances so a reopened window
    ''' returns to it. -1 means "not yet read from disk", which NacitajObnovene checks to load the
    ''' saved value only once.
    ''' </summary>
    Public Shared PoslednePouzitePocasBehu As Integer = -1
    ''' <summary>
    ''' Same as PoslednePouzitePocasBehu but for the non-standard window mode; it starts at 0 and is
    ''' never written to or read from the file.
    ''' </summary>
    Public Shared PoslednePouzitePocasBehu1 As Integer
    ''' <summary>
    ''' Created in StartParam; ZobrazToolTip does nothing while it is still Nothing.
    ''' </summary>
    Public lText_XML As WinLicencie
    ''' <summary>
    ''' Chooses which shared last-page field is read and written, and whether the page is saved to
    ''' disk on close.
    ''' </summary>
    Public Property RezimOknaParametrov As eTypOknaParametrov = eTypOknaParametrov.Standardne

    ''' <summary>
    ''' ParametreBase(lAplikaciaWin As AplikaciaWin)
    ''' </summary>
    ''' <param name="lAplikaciaWin">AplikaciaWin</param>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' VytvorZoznamNastaveni and SetNastaveniePoStarte are Overridable and run from inside this
        ' base constructor, so an override executes before the deriving class's own constructor
        ' body and field initializers.
        MyBase.New(lAplikaciaWin)
        '
        ' This call is required by the Windows Form Designer.
        '
        InitializeComponent()
        '
        ' Add any initialization after the InitializeComponent() call.
        '
        If Not Systemove.IsDesignMode Then
            ' The page list must exist before Load runs, because VytvorStrom builds nodes from it
            ' and PrepniNod looks pages up in pomzoznam.
            VytvorZoznamNastaveni()
            ' Copies the shared last-used index into NastaveniePoStarte, which Load later passes
            ' to PrepniNod.
            SetNastaveniePoStarte()
        End If
        '
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lZUzivatelov As Boolean)
        MyBase.New(lAplikaciaWin)
        '
        ' This call is required by the Windows Form Designer.
        '
        InitializeComponent()
        '
        ' Add any initialization after the InitializeComponent() call.
        '
        If Not Systemove.IsDesignMode Then
            ' Set before the list is built, so an overriding VytvorZoznamNastaveni can already
            ' read it; PrepniAktualne later passes it to each editor as ZakazaneSpolocne.
            ZUzivatelov = lZUzivatelov
            VytvorZoznamNastaveni()
            SetNastaveniePoStarte()
        End If
        '
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, AktivneNastavenieNazov As String)
        MyBase.New(lAplikaciaWin)
        '
        ' This call is required by the Windows Form Designer.
        '
        InitializeComponent()
        '
        ' Add any initialization after the InitializeComponent() call.
        '
        VytvorZoznamNastaveni()
        SetNastaveniePoStarte()
    End Sub

    ''' <summary>
    ''' Parameterless constructor for the designer: no list is built, so pomzoznam stays Nothing.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Premenne"
    Public ZUzivatelov As Boolean = False
    Public Prezerac As Boolean = False
    ''' <summary>
    ''' Shared with editors and page logic elsewhere; nothing in this class reads it.
    ''' </summary>
    Public EditObject As XPObjectObneDor
    Public ZmenaModulov As Boolean = False


    ''' <summary>
    ''' The single editor hosted in LayoutControlParametre, reached through the AktualneParametre
    ''' property; PrepniAktualne replaces it and zahodlayouty disposes it.
    ''' </summary>
    Private _aktualneParametre As _parEcoSun
    Public AktualneParametreLay As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Index of the page focused when the form loads; unknown indexes are ignored by PrepniNod, so
    ''' no page is opened for them.
    ''' </summary>
    Public NastaveniePoStarte As Integer


    '***************editacne moduly**************
    Public Structure struTree
        Dim TreeNazov As String
        Dim OknoNadpis As String
        Dim Index As Integer
        Dim RodicIndex As Integer
        Dim Editor As Type
        Dim nodesx As TreeListNode
    End Structure

    ''' <summary>
    ''' Pages in insertion order; VytvorStrom relies on that order to find parents.
    ''' </summary>
    Public _Zoznam As List(Of struTree) = Nothing

    'NODY
    Public lLicencieRoot As String = My.Resources.ParametreLicencie
    Public lLicencieAktKey As String = My.Resources.ParametreAktivaciaProduktu
    Public lLicencieRootNadpis As String = My.Resources.ParametreNastavenieLicencii
    Public lVidModulCRM As String = My.Resources.CrmViditelnostModulov
    Public lVidModulPRO As String = My.Resources.CrmProViditelnostModulov
    Public lVidModulVTZ As String = My.Resources.NastaveniaParametreBaseViditelnostModulovVTZ
    Public lVidModulUTZ As String = My.Resources.NastaveniaParametreBaseViditelnostModulovUTZ
    Public lVidModulFENREVEL As String = My.Resources.NastaveniaParametreBaseViditelnostModulovOASIS
    Public lLicencieCRM As String = My.Resources.CrmLicencie
    Public lLicenciePRO As String = My.Resources.CrmProLicencie
    Public lLicencieVTZ As String = My.Resources.NastaveniaParametreBaseLicencieVTZ
    Public lLicencieUTZ As String = My.Resources.NastaveniaParametreBaseLicencieUTZ
    Public lLicencieCMMS As String = My.Resources.NastaveniaParametreBaseLicencieCMMS
    Public lLicencieESC As String = My.Resources.NastaveniaParametreBaseLicencieESC
    Public lLicenciePAM As String = My.Resources.NastaveniaParametreBaseLicenciePAM
    Public lLicencieMELVAVEL As String = My.Resources.NastaveniaParametreBaseLicencieMELVAVEL
    Public lLicencieFENREVEL As String = My.Resources.NastaveniaParametreBaseLicencieOASIS
    Public lLicenciePU As String = My.Resources.NastaveniaParametreBaseLicenciePU
    Public lLicencieJU As String = My.Resources.NastaveniaParametreBaseLicencieJU
    Public lLicencieSHOP As String = My.Resources.NastaveniaParametreBaseLicencieSHOP
    Public lLicencieBI As String = My.Resources.NastaveniaParametreBaseLicencieBI
    Public lLicencieVlasOrg As String = My.Resources.MdiNavVlastnaOrganizacia

    ''' <summary>
    ''' Formats the "logged-in users" resource with the application type and the module lock count
    ''' that ZamokData reports for it.
    ''' </summary>
    Public Shared Function DajTextBlokovaniaApp(ByVal lEAplikaciaTypCrm As eAplikaciaTyp, ByVal lParentFormAplikaciaData As AplikaciaData) As String
        Return String.Format(My.Resources.ParametrePrihlaseniPouzivatelia, lEAplikaciaTypCrm, ZamokData.PocetZamkovModulu(lEAplikaciaTypCrm, String.Empty, lParentFormAplikaciaData))
    End Function

    ''' <summary>
    ''' Binds the edit's EditValue to the named persistent property with formatting enabled, and
    ''' caps typing at the size the data layer reports for that property.
    ''' </summary>
    Shared Sub BindXpoTextEdit(ByVal lEditObject As XPObjectObneDor, ByVal lTextEdit As TextEdit, ByVal lXpoField As String)
        With lTextEdit
            .DataBindings.Add(New Binding("EditValue", lEditObject, lXpoField, True))
            .Properties.MaxLength = lEditObject.oAplikaciaData.GetMaxPropertySize(lEditObject.GetType, lXpoField, False)
        End With
    End Sub

    ''' <summary>
    ''' Resets the page list and the Index-to-node map. addDoZoznam and ZoznamPreLicencie add to
    ''' both, so this must run before either is called.
    ''' </summary>
    Public Overridable Sub VytvorZoznamNastaveni()
        '
        TreeListSimpleParametreEcoSun.VyrobImageList()
        _Zoznam = New List(Of struTree)
        pomzoznam = New Dictionary(Of Integer, TreeListNode)
        '
    End Sub

    ''' <summary>
    ''' Adds the license root page and one child page per module. Each child uses the "N" editor
    ''' variant when Licencie.Mini or Licencie.Nove24 is set, and the older editor otherwise.
    ''' </summary>
    Public Sub ZoznamPreLicencie()
        Dim ite As struTree
        ite = New struTree
        ite.OknoNadpis = lLicencieRootNadpis
        ite.TreeNazov = lLicencieRoot

        ' Mini or Nove24 selects the "N" editors. UTZ (172) and MELVAVEL (167) always use a single
        ' editor.
        If Licencie.Mini Or Licencie.Nove24 Then
            ite.Editor = GetType(parLicencieN)
        Else
            ite.Editor = GetType(parLicencie)
        End If

        ' 10 is the key of the license root. Every child below names it as RodicIndex.
        ' NastavLicencieStromu and the closing check (PrepniNod(10)) also refer to this number.
        ite.Index = 10
        ite.RodicIndex = -1
        ' Must be added before its children, so that VytvorStrom has already created node 10 when
        ' it reaches them.
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicenciePU
        ite.TreeNazov = lLicenciePU
        ' Child indexes need not follow insertion order; only uniqueness matters, because
        ' addDoZoznam uses Index as a dictionary key.
        ite.Index = 170
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNPU)
        Else
            ite.Editor = GetType(parLicPU)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieJU
        ite.TreeNazov = lLicencieJU
        ite.Index = 169
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNJU)
        Else
            ite.Editor = GetType(parLicJU)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieOASIS
        ite.TreeNazov = lLicencieFENREVEL
        ite.Index = 168
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNOAS)
        Else
            ite.Editor = GetType(parLicFENREVEL)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieSHOP
        ite.TreeNazov = lLicencieSHOP
        ite.Index = 166
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNSHOP)
        Else
            ite.Editor = GetType(parLicSHOP)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicenciePAM
        ite.TreeNazov = lLicenciePAM
        ite.Index = 123
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNPAM)
        Else
            ite.Editor = GetType(parLicPAM)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieESC
        ite.TreeNazov = lLicencieESC
        ite.Index = 122
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNESC)
        Else
            ite.Editor = GetType(parLicESC)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieBI
        ite.TreeNazov = lLicencieBI
        ite.Index = 174
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNBI)
        Else
            ite.Editor = GetType(parLicBI)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.CrmProNastavenieLicencie
        ite.TreeNazov = lLicenciePRO
        ite.Index = 124
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNPRO)
        Else
            ite.Editor = GetType(parLicPRO)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.CrmNastavenieLicencie
        ite.TreeNazov = lLicencieCRM
        ite.Index = 120
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNCRM)
        Else
            ite.Editor = GetType(parLicCRM)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieVTZ
        ite.TreeNazov = lLicencieVTZ
        ite.Index = 121
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNVtz)
        Else
            ite.Editor = GetType(parLicVtz)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieUTZ
        ite.TreeNazov = lLicencieUTZ
        ite.Index = 172
        ite.RodicIndex = 10
        ' No Mini/Nove24 branch here, so this page keeps parLicUtz in every license mode.
        ite.Editor = GetType(parLicUtz)
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieCMMS
        ite.TreeNazov = lLicencieCMMS
        ite.Index = 171
        ite.RodicIndex = 10
        If Licencie.Nove24 Or Licencie.Mini Then
            ite.Editor = GetType(parLicNCMMS)
        Else
            ite.Editor = GetType(parLicCMMS)
        End If
        addDoZoznam(ite)

        ite = New struTree
        ite.OknoNadpis = My.Resources.NastaveniaParametreBaseNastavenieLicencieMELVAVEL
        ite.TreeNazov = lLicencieMELVAVEL
        ite.Index = 167
        ite.RodicIndex = 10
        ite.Editor = GetType(parLicMELVAVEL)
        addDoZoznam(ite)

    End Sub
    ''' <summary>
    ''' Maps each page Index to its tree node. Entries are added with Nothing by addDoZoznam and
    ''' receive the real node in VytvorStrom. Until then, ExpandNod, PrepniNod and SchovajNod find
    ''' the key but skip the Nothing node.
    ''' </summary>
    Private pomzoznam As Dictionary(Of Integer, TreeListNode)
    ''' <summary>
    ''' Passed as the only constructor argument to every page editor, so it must be assigned before
    ''' any page is opened or StartParam is called.
    ''' </summary>
    Public pParamParEcoSun As ParamParEcoSun

    Public ReadOnly Property Zoznam As List(Of struTree)
        Get
            Return _Zoznam
        End Get
    End Property

    'pripravy Windik k praci
    Public Overridable Sub StartParam()
        ' Builds the license text helper that ZobrazToolTip uses to prepare tooltip text.
        lText_XML = New WinLicencie(AplikaciaWinEcoSun, pParamParEcoSun.lNastaveniaLicencie, pParamParEcoSun.lOrganizacia)
    End Sub

#End Region

#Region "Zamky na okno"

    ''' <summary>
    ''' True locks the window, False unlocks it, and calls must come in pairs. Locking sets a wait
    ''' cursor, suspends painting once the form has loaded and opens a BeginInit batch on the layout
    ''' control. Unlocking closes the batch with EndInit and restores the saved cursor and painting.
    ''' </summary>
    Private Sub ZamkniOkno(coUrob As Boolean)
        If coUrob Then
            ' Kept in a field so the matching False call can restore the cursor active before the
            ' lock.
            saveCursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            If Me.Loaded Then ModuleSuspendDrawing.SuspendDrawing(Me)
            CType(LayoutControlParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Else
            CType(LayoutControlParametre, System.ComponentModel.ISupportInitialize).EndInit()
            Cursor.Current = saveCursor
            If Me.Loaded Then ModuleSuspendDrawing.ResumeDrawing(Me)

        End If
    End Sub
#End Region

#Region "Generovanie stromu"

#Region "zobrazovacie premenne"
    Private saveCursor As Cursor
    Private prvyVzozname As Integer = -1

#End Region

#Region "Zakladne operacie"

    ''' <summary>
    ''' Detaches and disposes the hosted editor; called when the form closes.
    ''' </summary>
    Public Overridable Sub zahodlayouty()
        '
        If AktualneParametre IsNot Nothing Then
            Me.LayoutControlParametre.Controls.Remove(AktualneParametre)
            AktualneParametre.Dispose()
        End If
        '
    End Sub

    Private Sub frmParametre_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '
        zahodlayouty()
        '
    End Sub

    ''' <summary>
    ''' Swaps the hosted editor for the page in Ake; the result decides whether the tree may move
    ''' focus. zLoadu True means the caller already holds the window lock (Load or PrepniNod's
    ''' fallback), so this method does not lock again.
    ''' </summary>
    Private Function PrepniAktualne(Ake As struTree, zLoadu As Boolean) As Boolean
        '
        Dim pARet As Boolean = True
        '
        If Ake.TreeNazov Is Nothing Then
            '
            Return True
            '
        End If
        '
        If Ake.Editor Is Nothing Then
            '
            Return False
            '
        End If
        '
        If zLoadu = False Then
            '
            'zamkni okno
            ZamkniOkno(True)
            '
        End If
        '
        If AktualneParametre IsNot Nothing Then
            '
            'ak sa ma zmenit subor tak sa najskor overi
            '
            If Not AktualneParametre.Validator() Then
                'nastali chyby
                If zLoadu = False Then
                    'odomkni okno
                    ZamkniOkno(False)
                    '
                End If
                '
                Return False
                '
            End If
            '
            Me.LayoutControlParametre.Controls.Remove(AktualneParametre)
            ' The old editor is disposed before the new one is created, so only one editor lives
            ' in the layout at a time.
            AktualneParametre.Dispose()
        End If
        '
        Dim lprm(0) As Object
        lprm(0) = pParamParEcoSun
        '
        AktualneParametre = CType(System.Activator.CreateInstance(Ake.Editor, lprm), _parEcoSun)
        AktualneParametre.ZakazaneSpolocne = ZUzivatelov
        '
        '
        Me.LayoutControlParametre.Controls.Add(AktualneParametre)
        '
        If LayoutControlSkupina.Count > 0 Then
            ' The group holds only the current editor's layout item, so any earlier item is
            ' cleared before the new one is added.
            LayoutControlSkupina.Clear()
        End If
        '
        AktualneParametreLay = LayoutControlSkupina.AddItem(AktualneParametre.Name, AktualneParametre)
        LayoutControlSkupina.Text = Ake.OknoNadpis
        ' Stored so the debug right-click in LayoutControlSkupina_MouseDown can show which editor
        ' is hosted.
        LayoutControlSkupina.Tag = AktualneParametre.Name
        AktualneParametreLay.TextVisible = False
        '
        If RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            ' Remembered per mode. Example: focusing page 170 in standard mode sets
            ' PoslednePouzitePocasBehu to 170, which FormClosing writes to disk and the next
            ' window starts on.
            PoslednePouzitePocasBehu = Ake.Index
        Else
            PoslednePouzitePocasBehu1 = Ake.Index
        End If
        AktualneParametre.Showujem()
        '
        If zLoadu = False Then
            'odomkni okno
            ZamkniOkno(False)
            '
        End If
        '
        Return True
        '
    End Function
    '
    Public Sub addDoZoznam(ite As struTree)
        '
        'aby sat tam nieco nachadzalo sja rodicia
        If prvyVzozname = -1 Then
            ' Remembers the Index of the first page added.
            prvyVzozname = ite.Index
        End If
        '
        pomzoznam.Add(ite.Index, Nothing)
        Me.Zoznam.Add(ite)
        '
    End Sub
    '
    Private Sub VytvorStrom()
        '
        Me.TreeListSimpleParametreEcoSun.BeginUnboundLoad()
        '
        Dim htmp As TreeListNode = Nothing
        '
        For i As Integer = 0 To Me.Zoznam.Count - 1
            htmp = Nothing
            '
            'hoodnota -1 znamena ze je to root uzol
            If Not (Me.Zoznam(i).RodicIndex = -1) Then
                ' The parent is found only if it was added earlier. Example: page 170 has
                ' RodicIndex 10, and page 10 was added first, so pomzoznam(10) already holds its
                ' node. A parent that is missing or listed later gives Nothing here.
                If pomzoznam.ContainsKey(Me.Zoznam(i).RodicIndex) Then
                    htmp = pomzoznam(Me.Zoznam(i).RodicIndex)
                End If
            End If
            '
            htmp = TreeListSimpleParametreEcoSun.NodePridaj(Me.Zoznam(i), htmp)
            ' Replaces the Nothing placeholder from addDoZoznam with the real node, so later pages
            ' can use it as a parent.
            pomzoznam(Me.Zoznam(i).Index) = htmp
            '
        Next
        '
        Me.TreeListSimpleParametreEcoSun.EndUnboundLoad()
        '
    End Sub

#End Region

#Region "Eventy"

    Private Sub TreeListSimpleParametreEcoSun_BeforeFocusNode(sender As Object, e As BeforeFocusNodeEventArgs) Handles TreeListSimpleParametreEcoSun.BeforeFocusNode
        '
        If Not e.Node Is Nothing Then
            ' Setting CanFocus to PrepniAktualne's result blocks the focus change when the new
            ' page has no editor or the current page fails validation.
            e.CanFocus = PrepniAktualne(e.Node.Tag, False)
        End If
        '
    End Sub
#End Region

#End Region

#Region "Generovanie aktualnych"

    Public Property AktualneParametre() As _parEcoSun
        Get
            Return _aktualneParametre
        End Get
        Set(ByVal value As _parEcoSun)
            _aktualneParametre = value
        End Set
    End Property

#End Region

#Region "Ostatne Veci"

    Private Function GetLPathParamPametane() As String
        ' Builds the path from the logged-in user's login name. Example: login "abc" gives
        ' "abc_Parametre.xml" under LayNew.Cesta. The file holds only the last page Index as plain
        ' text.
        Return System.IO.Path.Combine(LayNew.Cesta, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_Parametre.xml")
    End Function

    ''' <summary>
    ''' Chooses the start page from the shared field that matches the current window mode.
    ''' </summary>
    Public Overridable Sub SetNastaveniePoStarte()
        ' pritomne kvoly win12
        If RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            NastaveniePoStarte = PoslednePouzitePocasBehu
        Else
            NastaveniePoStarte = PoslednePouzitePocasBehu1
        End If

    End Sub

    ''' <summary>
    ''' Loads the saved start page only on the first call in the process. The value is set to 0
    ''' first, so a missing file, empty text or non-numeric text all leave 0 and stop later reloads.
    ''' </summary>
    Public Sub NacitajObnovene()
        If PoslednePouzitePocasBehu = -1 Then
            PoslednePouzitePocasBehu = 0
            Dim lFileName As String = GetLPathParamPametane()
            If System.IO.File.Exists(lFileName) Then
                Dim vSavedObj As String = My.Computer.FileSystem.ReadAllText(lFileName)
                If Not String.IsNullOrEmpty(vSavedObj) Then
                    Try
                        ' Converting a non-numeric string to Integer throws, and the Catch turns
                        ' that into 0.
                        PoslednePouzitePocasBehu = CType(vSavedObj, Integer)
                    Catch ex As Exception
                        PoslednePouzitePocasBehu = 0
                    End Try
                End If
            End If
        End If
    End Sub
#End Region

#End Region

#Region "Rovnake okno sa nesmie otvorit dva krat"
    ''' <summary>
    ''' When True, closing first runs the license check through PreverLicencie; FormClosing always
    ''' sets it back to False.
    ''' </summary>
    Public VYPINATKO As Boolean = False
    Public PovodnaNavigacia As Integer = 1

    ''' <summary>
    ''' Can only clear the ByRef flag, never set it. Example: license True, main visibility False,
    ''' flag True → flag becomes False; with both inputs True the flag keeps its value.
    ''' </summary>
    Public Sub zmenVypinac(hodnotaLicencie As Boolean, ByRef hodonotaVyditelnosti As Boolean, HlavnaViditelnost As Boolean)
        If Not hodnotaLicencie Then hodonotaVyditelnosti = False
        If Not HlavnaViditelnost Then hodonotaVyditelnosti = False
    End Sub

    ''' <summary>
    ''' In this class the body is empty, so it returns False; when VYPINATKO is set, closing is then
    ''' cancelled unless a derived class overrides this.
    ''' </summary>
    Public Overridable Function PreverLicencie(bezhlasky As Boolean, koho As eAplikaciaTyp) As Boolean
    End Function

    Private Sub frmParametre_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        '
        If VYPINATKO Then
            '
            Dim zukaz As Boolean = False
            ' When the license editor is open, zukaz is True. In standard mode, Validate pushes
            ' any pending edit into its bindings before the check.
            If TypeOf AktualneParametre Is parLicencie Then
                zukaz = True
                '
                If RezimOknaParametrov = eTypOknaParametrov.Standardne Then
                    CType(AktualneParametre, ContainerControl).Validate()
                End If
                '
            End If
            '
            If Not PreverLicencie(zukaz, CType(-1, eAplikaciaTyp)) Then
                ' A failed check returns the user to the license root and keeps the form open.
                ' VYPINATKO is still cleared below, so the next close attempt skips the check.
                PrepniNod(10)
                e.Cancel = True
            End If
            '
        End If
        '
        If RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            ' Only standard mode is saved. The file is overwritten with the page Index, which
            ' NacitajObnovene reads back the next time the process starts.
            Dim tmpfile As String = GetLPathParamPametane()
            Dim tmptext As String = PoslednePouzitePocasBehu.ToString
            My.Computer.FileSystem.WriteAllText(tmpfile, tmptext, False)
        End If
        '
        VYPINATKO = False
        '
    End Sub

#End Region

#Region "Iba raz na mieste"

    ''' <summary>
    ''' Builds the tree and opens the start page inside one lock. PrepniNod runs after VytvorStrom,
    ''' because pomzoznam holds only Nothing until nodes are created.
    ''' </summary>
    Private Sub frmParametre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        If Not Systemove.IsDesignMode Then
            'zamkni okno
            ZamkniOkno(True)
            VytvorStrom()
            PrepniNod(NastaveniePoStarte)
            If Not AktualneParametre Is Nothing Then
                ' Keeps the navigation setting the page had on load, read through the hosted
                ' editor's user settings.
                PovodnaNavigacia = AktualneParametre.NastaveniaFwUzivatel.NavigEcosun
            End If
            'odomkni okno
            ZamkniOkno(False)
            '
        End If
        '
    End Sub

    ''' <summary>
    ''' nastavve Vyditelnost Stroma
    ''' </summary>
    Overridable Sub NastavViditelnostStromu()
        '
        Dim lLicencie As tLicencie = Me.pParamParEcoSun.lNastaveniaLicencie
        '
        'schovaj fiskalne taxy ktore nemam autorizovane
        Me.PrepniFiscalNod(AplikaciaDataEcoSun.Nastavenia.PocitacShop.FiscalTyp)
        '
        'schovaj terminaly ktore nemam autorizovane
        Me.PrepniTerminalNod(AplikaciaDataEcoSun.Nastavenia.PocitacShop.TerminalTyp)
        '
        'schovaj pocitace ktore nemam autorizovane 
        Me.SchovajNod(9001, AplikaciaDataEcoSun.Nastavenia.Pocitac.BrinotiaHT682Zapnuty And Not Licencie.Mini)
        ' Example: page 9003 is visible only when the BrinotiaHT630 device is switched on and the
        ' Mini license is not active.
        Me.SchovajNod(9003, AplikaciaDataEcoSun.Nastavenia.Pocitac.BrinotiaHT630Zapnuty And Not Licencie.Mini)
        Me.SchovajNod(9004, AplikaciaDataEcoSun.Nastavenia.Pocitac.AndroidDorraTixZapnuty And Not Licencie.Mini)
        Me.SchovajNod(9002, AplikaciaDataEcoSun.Nastavenia.Pocitac.MettlerToledoFreshWayZapnuty And Not Licencie.Mini)
        Me.SchovajNod(9006, AplikaciaDataEcoSun.Nastavenia.Pocitac.MettlerToledobPlusZapnuty And Not Licencie.Mini)
        Me.SchovajNod(9005, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleZapnuty And Not Licencie.Mini)
        Me.SchovajNod(9007, AplikaciaDataEcoSun.Nastavenia.Pocitac.ZebraMP7001Zapnuty And Not Licencie.Mini)
        Me.SchovajNod(9008, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Zapnuty And Not Licencie.Mini)
        Me.SchovajNod(9009, AplikaciaDataEcoSun.Nastavenia.Pocitac.MartesNTZapnuty And Not Licencie.Mini)
        Me.SchovajNod(9010, AplikaciaDataEcoSun.Nastavenia.Pocitac.DataLogicZapnuty And Not Licencie.Mini)
        '
        'skol pre je zakazane 
        Me.SchovajNod(404, AplikaciaDataEcoSun.Nastavenia.Global.ProModulySkolenia And lLicencie.AppPro)
        '
        'jprc pre je podla licencii 
        Me.SchovajNod(403, AplikaciaDataEcoSun.Nastavenia.Global.ProModulyOOPP And lLicencie.AppPro)
        '
        'platca dph
        Me.SchovajNod(1406, AplikaciaDataEcoSun.PlatcaDPH)
        '
        'A2A ?!?!?
        Me.SchovajNod(1407, AplikaciaDataEcoSun.PlatcaDPH)

        '
        If lLicencie IsNot Nothing Then

            '
            '----------------------------------------------------------------------------------------------------------------
            ' APLIKACIA OASIS
            '
            'schovaj doklady prepravnej sluzby podla povolenia prepravne sluzby
            Me.SchovajNod(178, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyIntrastat And Not Licencie.Mini)
            ' Each carrier page follows its own global module flag and is hidden under the Mini
            ' license.
            Me.SchovajNod(179, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyGLS And Not Licencie.Mini)
            Me.SchovajNod(1791, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyUPS And Not Licencie.Mini)
            Me.SchovajNod(1792, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySPS And Not Licencie.Mini)
            Me.SchovajNod(1793, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyDPD And Not Licencie.Mini)
            Me.SchovajNod(1794, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySDS And Not Licencie.Mini)
            Me.SchovajNod(1795, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModuly123kurier And Not Licencie.Mini)
            Me.SchovajNod(1796, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyPacketa And Not Licencie.Mini)
            Me.SchovajNod(1797, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyCalririo And Not Licencie.Mini)
            Me.SchovajNod(1798, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyWebObchod And Not Licencie.Mini)
            Me.SchovajNod(1799, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyBaseLinker And Not Licencie.Mini)
            '
            'schovaj zapozicky podla povolenia zapozicanych predmetov
            Me.SchovajNod(181, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyZapozicky And Not Licencie.Mini)
            'schovaj komodity podla povolenia komodit
            Me.SchovajNod(182, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyKomodity And Not Licencie.Mini)
            Me.SchovajNod(183, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyMoas And Not Licencie.Mini)
            'schovaj varianty podla povolenia
            Me.SchovajNod(184, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVarianty And Not Licencie.Mini)
            'vyroba
            Me.SchovajNod(185, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyVyroba And AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyRozsirenaVyroba And Not Licencie.Mini)
            '
            'schovaj uctovanie podla prav 
            Me.SchovajNod(193, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyUctovanie Or AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Zakaz)
            '
            'documx
            Me.SchovajNod(406, AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyImportDocuX)
            '
            'skol pre je zakazane 
            Me.SchovajNod(1127, Not Licencie.Mini)
            Me.SchovajNod(127, Not Licencie.Mini)
            Me.SchovajNod(137, Not Licencie.Mini)
            Me.SchovajNod(139, Not Licencie.Mini)
            Me.SchovajNod(160, Not Licencie.Mini)
            Me.SchovajNod(18, Not Licencie.Mini)
            Me.SchovajNod(400, Not Licencie.Mini)
            '
            'ekosun api
            Me.SchovajNod(1404, lLicencie.ModApiTB Or Not Licencie.Nove24)
            '
            'import polozky z dodaciel
            Me.SchovajNod(14077, lLicencie.ModApiTB Or Not Licencie.Nove24)
            '
            Me.SchovajNod(1306, Not Licencie.Mini)
            Me.SchovajNod(1314, Not Licencie.Mini)
            Me.SchovajNod(1308, Not Licencie.Mini)
            'SLOZKY SKRYJ AK NIE SI VLASTNIK
            Me.SchovajNod(15, Not Licencie.Mini And Not Licencie.Nove24)
            Me.SchovajNod(21, Not Licencie.Mini)
            'ZAMESTNANCI
            Me.SchovajNod(11, Not Licencie.Mini And Not Licencie.Nove24)
            '------------------------------------------------------------------------------------------------------------
            'licencie
            Me.SchovajNod(4, lLicencie.AppCrm Or lLicencie.AppPro)
            Me.SchovajNod(120, lLicencie.AppCrm)
            Me.SchovajNod(124, lLicencie.AppPro)

            Me.SchovajNod(8, lLicencie.AppVtz)
            Me.SchovajNod(121, lLicencie.AppVtz)

            Me.SchovajNod(19, lLicencie.AppUtz)
            Me.SchovajNod(172, lLicencie.AppUtz)

            Me.SchovajNod(17, lLicencie.AppCmms)
            Me.SchovajNod(171, lLicencie.AppCmms)

            Me.SchovajNod(20, lLicencie.AppBI)
            Me.SchovajNod(174, lLicencie.AppBI)

            Me.SchovajNod(6, lLicencie.AppEsc)
            Me.SchovajNod(122, lLicencie.AppEsc)

            Me.SchovajNod(5, lLicencie.AppPam)
            Me.SchovajNod(123, lLicencie.AppPam)

            Me.SchovajNod(13, lLicencie.AppSHOP)
            Me.SchovajNod(166, lLicencie.AppSHOP)

            Me.SchovajNod(14, lLicencie.AppMELVAVEL)
            Me.SchovajNod(167, lLicencie.AppMELVAVEL)

            Me.SchovajNod(2, lLicencie.AppFENREVEL)
            Me.SchovajNod(168, lLicencie.AppFENREVEL)

            Me.SchovajNod(3, lLicencie.AppPU)
            Me.SchovajNod(170, lLicencie.AppPU)

            Me.SchovajNod(7, lLicencie.AppJU)
            Me.SchovajNod(169, lLicencie.AppJU)
            '
        End If

    End Sub

    '

    Public Sub ExpandNod(koho As Integer, ZapVyp As Boolean)
        '
        If pomzoznam.ContainsKey(koho) Then
            Dim node As TreeListNode = pomzoznam(koho)
            If node Is Nothing Then
                'nic nerob
            Else
                node.Expanded = ZapVyp
            End If
        End If
        '
    End Sub

    ''' <summary>
    ''' Focuses the page with the given Index. Focusing raises BeforeFocusNode, which normally swaps
    ''' in the editor. Unknown indexes do nothing.
    ''' </summary>
    Public Sub PrepniNod(koho As Integer)
        '
        If pomzoznam.ContainsKey(koho) Then
            Dim node As TreeListNode = pomzoznam(koho)
            If node Is Nothing Then
                'nic nerob
            Else
                TreeListSimpleParametreEcoSun.SetFocusedNode(node)
            End If
            ' If no editor is hosted after focusing, the page's editor is opened directly with
            ' zLoadu True, because the callers here already hold the window lock.
            If AktualneParametre Is Nothing Then PrepniAktualne(DirectCast(node.Tag, struTree), True)
        End If
        '
    End Sub

    ''' <summary>
    ''' Sets the node's Visible to ZapVyp, so True shows it despite the name. Unregistered indexes
    ''' and nodes not yet built are skipped.
    ''' </summary>
    Public Sub SchovajNod(koho As Integer, ZapVyp As Boolean)
        '
        If pomzoznam.ContainsKey(koho) Then
            Dim node As TreeListNode = pomzoznam(koho)
            If node Is Nothing Then
                'nic nerob
            Else
                node.Visible = ZapVyp
            End If
        End If


        '
    End Sub

    ''' <summary>
    ''' Adds a super tooltip with the edit's text after lText_XML prepares it. Nothing happens
    ''' before StartParam has run or while the edit is empty.
    ''' </summary>
    Sub ZobrazToolTip(BMemoEdit1 As DevExpress.XtraEditors.BaseEdit)
        '
        If Not Me.lText_XML Is Nothing Then
            If String.IsNullOrEmpty(BMemoEdit1.Text) = False Then
                Dim lSetup As DevExpress.Utils.SuperToolTipSetupArgs = New DevExpress.Utils.SuperToolTipSetupArgs
                lSetup.Contents.Text = lText_XML.PripravString(BMemoEdit1.Text)
                ' HTML is off, so any markup in the prepared text is shown as plain characters.
                lSetup.AllowHtmlText = DevExpress.Utils.DefaultBoolean.False
                BMemoEdit1.SuperTip.Setup(lSetup)
                ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
                BMemoEdit1.ToolTipController = ToolTipController1
            End If
        End If
        '
    End Sub

    Sub PrepniFiscalNod(Typ As eTypFiscal)
        ' 0=Nepouzivama
        ' 1=Datecs
        ' 2=EFD
        ' 3=DigiFisk
        ' 4=ISL
        ' 99=Legacy
        '
        Select Case Typ
            Case eTypFiscal.Nedefinovany
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, False)
                '
            Case eTypFiscal.ElcomEFox
                Me.SchovajNod(1303, True)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, False)
                '
            Case eTypFiscal.BowaPegasFM
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, True)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, False)
                '
            Case eTypFiscal.TaxIS
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, True)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, False)
                '
            Case eTypFiscal.EFoxEKasa
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, True)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, False)
                '
            Case eTypFiscal.FiskalProTX, eTypFiscal.FiskalProAndroid
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, True)
                Me.SchovajNod(1313, False)

            Case eTypFiscal.Emulator
                Me.SchovajNod(1303, False)
                Me.SchovajNod(1304, False)
                Me.SchovajNod(1310, False)
                Me.SchovajNod(1311, False)
                Me.SchovajNod(1312, False)
                Me.SchovajNod(1313, True)
                '
        End Select
        '
    End Sub
    '
    Sub PrepniTerminalNod(Typ As eTypTerminal)
        '
        ' 0=Nepouzivama
        ' 1=iSys
        ' 2=Pax
        '
        Select Case Typ
            Case eTypTerminal.Nedefinovany
                '
                Me.SchovajNod(1320, False)
                Me.SchovajNod(1321, False)
                '
            Case eTypTerminal.AXA
                '
                Me.SchovajNod(1320, True)
                Me.SchovajNod(1321, False)
                '
            Case eTypTerminal.SonetECR2
                '
                Me.SchovajNod(1320, False)
                Me.SchovajNod(1321, True)
                '
        End Select
        '
    End Sub

    Private Sub LayoutControlSkupina_MouseDown(sender As Object, e As MouseEventArgs) Handles LayoutControlSkupina.MouseDown
        ' Debug builds only: right-clicking the group shows the Name of the hosted editor, which
        ' PrepniAktualne stores in Tag.
        If Systemove.IsDebugMode Then
            If e.Button = MouseButtons.Right Then
                If Not LayoutControlSkupina.Tag Is Nothing Then
                    MessageBox.Show(LayoutControlSkupina.Tag.ToString)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Visibility is set after the form is shown, inside a lock so the tree repaints once.
    ''' </summary>
    Private Sub ParametreBase_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ZamkniOkno(True)
        NastavViditelnostStromu()
        ZamkniOkno(False)

    End Sub

    ''' <summary>
    ''' Switches the license pages between the old and the "N" editors. Example: True gives page 120
    ''' parLicNCRM. The new type is used only when a page is next focused; the hosted editor is not
    ''' rebuilt.
    ''' </summary>
    Public Sub NastavLicencieStromu(ByVal genNoveLicencie As Boolean)
        ' UTZ (172) and MELVAVEL (167) are not listed, so they keep whatever editor ZoznamPreLicencie
        ' gave them.
        NastavPolozkuZoznamu(10, genNoveLicencie, GetType(parLicencie), GetType(parLicencieN))
        NastavPolozkuZoznamu(174, genNoveLicencie, GetType(parLicBI), GetType(parLicNBI))
        NastavPolozkuZoznamu(120, genNoveLicencie, GetType(parLicCRM), GetType(parLicNCRM))
        NastavPolozkuZoznamu(122, genNoveLicencie, GetType(parLicESC), GetType(parLicNESC))
        NastavPolozkuZoznamu(169, genNoveLicencie, GetType(parLicJU), GetType(parLicNJU))
        NastavPolozkuZoznamu(168, genNoveLicencie, GetType(parLicFENREVEL), GetType(parLicNOAS))
        NastavPolozkuZoznamu(124, genNoveLicencie, GetType(parLicPRO), GetType(parLicNPRO))
        NastavPolozkuZoznamu(170, genNoveLicencie, GetType(parLicPU), GetType(parLicNPU))
        NastavPolozkuZoznamu(166, genNoveLicencie, GetType(parLicSHOP), GetType(parLicNSHOP))
        NastavPolozkuZoznamu(121, genNoveLicencie, GetType(parLicVtz), GetType(parLicNVtz))
        NastavPolozkuZoznamu(171, genNoveLicencie, GetType(parLicCMMS), GetType(parLicNCMMS))
        NastavPolozkuZoznamu(123, genNoveLicencie, GetType(parLicPAM), GetType(parLicNPAM))
    End Sub

    ''' <summary>
    ''' Because struTree is a value type, the changed copy has to be written back to both places
    ''' PrepniAktualne and the list read it from: the list entry and the tree node's Tag.
    ''' </summary>
    Private Sub NastavPolozkuZoznamu(index As Integer, genNoveLicencie As Boolean, StaryTyp As Type, NovyTyp As Type)
        Dim lZlozkaLicencieTmp As struTree = Me.Zoznam.Where(Function(z) z.Index = index).Select(Function(z) z).FirstOrDefault
        ' FirstOrDefault returns a default struTree, whose Index is 0, when no page matches, and
        ' comparing with Nothing tests for that 0.
        If lZlozkaLicencieTmp.Index = Nothing Then Return

        If genNoveLicencie = True Then
            lZlozkaLicencieTmp.Editor = NovyTyp
        Else
            lZlozkaLicencieTmp.Editor = StaryTyp
        End If

        For kk As Integer = 0 To Me.Zoznam.Count - 1
            If Me.Zoznam(kk).Index = index Then
                Me.Zoznam(kk) = lZlozkaLicencieTmp
                ' Page 10 is looked up among top-level nodes. Any other index is then searched
                ' only among page 10's direct children, because every license page was added under
                ' root 10.
                Dim lLicenaci = Me.TreeListSimpleParametreEcoSun.Nodes.Where(Function(n) CType(n.Tag, struTree).Index = 10).Select(Function(n) n).FirstOrDefault
                If Not index = 10 Then
                    lLicenaci = lLicenaci.Nodes.Where(Function(n) CType(n.Tag, struTree).Index = index).Select(Function(n) n).FirstOrDefault
                End If
                If Not lLicenaci Is Nothing Then lLicenaci.Tag = lZlozkaLicencieTmp
                Exit For
            End If
        Next
    End Sub

#End Region

End Class
