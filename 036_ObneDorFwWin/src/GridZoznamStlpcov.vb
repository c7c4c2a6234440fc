' Shows a server-mode master grid of tZoznamStlpcov records with a child grid of their Stlpce, and
' then focuses the record whose Tabulka equals kohoHladat. The constructor that takes a menu item
' builds its filter from the item's Tag and from the panel's StlpcePostFix and Oid. The other
' constructors take their criteria from GridFormParam and open their own UnitOfWorkSun. On the
' menu path, CreatUow must run before Load, because Load, NastavFocus and closing all use luow.
' Closing commits luow and disposes it only when z_def is set.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports System.Windows

Public Class GridZoznamStlpcov
    Inherits bXtraForm
    Public FiltrujeTabulku As Integer
    Public akaVolba As BarBaseButtonItem
#Region "Private Deklaration"
    Private akyTag As Integer = 0
    Private StlpcePostFix As String
    Private oStlpceHelper As StlpceHelper ' je to pomostlpceHelper pre data danej vazby, ktory sa ma volat pri vybere stlpcov
    Private oIPanelStlpce As IPanelStlpce
    Private PrvyKonstruktor As Boolean = False
#End Region

    ''' <summary>
    ''' Menu-driven constructor. It sets PrvyKonstruktor so that Load derives its criteria from the
    ''' Tag. It also subscribes to the default-database helper's messages, and FormClosing removes
    ''' that subscription.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lakaVolba As BarBaseButtonItem, ByVal lTypNacitavanehoObjektu As String, ByVal lIPanelStlpce As IPanelStlpce, ByVal loStlpceHelper As StlpceHelper)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        kohoHladat = lTypNacitavanehoObjektu
        akaVolba = lakaVolba
        oStlpceHelper = loStlpceHelper

        oIPanelStlpce = lIPanelStlpce
        StlpcePostFix = oIPanelStlpce.StlpcePostFix
        akyTag = akaVolba.Tag
        lSpravaDefaultDatabazu = New SpravaDefaultDatabazy(AplikaciaData)
        AddHandler lSpravaDefaultDatabazu.informuj, AddressOf Informuj
        PrvyKonstruktor = True
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridVE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lrc As Data.XPServerCollectionSourceSun
        Dim lCriteria As CriteriaOperator = Nothing
        ' On the parameter-based constructors, the criteria come from GridFormParam and a new unit
        ' of work is opened here, so CreatUow is not needed.
        If Not PrvyKonstruktor Then
            lCriteria = GridFormParam.Criteria
            luow = New UnitOfWorkSun(AplikaciaData)
        Else
            ' Tag sets three flags: 1 sets filtrovane, 3 or 4 set FiltrujeTabulku, and 2 or 4 make
            ' CreatUow use the default database. For example, Tag 4 gives FiltrujeTabulku = 1,
            ' filtrovane = 0 and z_def True.
            FiltrujeTabulku = IIf(akyTag = 3 Or akyTag = 4, 1, 0)
            filtrovane = IIf(akyTag = 1, 1, 0)
            Text = akaVolba.Caption
            If FiltrujeTabulku = 1 Then
                ' With an empty panel Oid, only the column-list criteria apply; otherwise the
                ' record with that Oid is OR-ed with the criteria built using the extra arguments
                ' 1 and an empty string.
                If oIPanelStlpce.Oid.IsEmpty Then
                    lCriteria = GlobalData.DajCriteriaZoznamuStlpcov(kohoHladat, StlpcePostFix)
                Else
                    lCriteria = Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tObjektFw.Oid)), oIPanelStlpce.Oid)
                    lCriteria = Filtering.CriteriaOperator.Or(lCriteria, GlobalData.DajCriteriaZoznamuStlpcov(kohoHladat, StlpcePostFix, 1, ""))
                End If

            End If
        End If
        ' luow must already be assigned here, by CreatUow or by the branch above, because the
        ' source is bound to that session.
        lrc = New Data.XPServerCollectionSourceSun(luow, GetType(tZoznamStlpcov), lCriteria, False)

        uPanelGridZoznamStlpcov.InitAsParent(lrc, Nothing, AplikaciaWin, False, False)
        If uPanelGridZoznamStlpcov.GridView.Columns("Tabulka") IsNot Nothing Then
            uPanelGridZoznamStlpcov.GridView.Columns("Tabulka").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End If
        ' The helper is assigned before the child panel is initialized on the master panel's
        ' Stlpce collection.
        UPanelGridStlpce.PomoStlpceHelper = oStlpceHelper
        UPanelGridStlpce.InitAsChildPanel(uPanelGridZoznamStlpcov, "Stlpce", Nothing, AplikaciaWin, False, False)
        If UPanelGridStlpce.GridView.Columns("Stlpec") IsNot Nothing Then
            UPanelGridStlpce.GridView.Columns("Stlpec").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End If
        ' Runs only after both grids are bound, because it reads the master view's data source.
        NastavFocus()

    End Sub
    ''' <summary>
    ''' Passes only the three texts on as a warning; the value, cancel and progress arguments are
    ''' ignored.
    ''' </summary>
    Private Sub Informuj(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
        Info.Vystraha(New String() {info1, info2, info3})
    End Sub
    ''' <summary>
    ''' For Tag 2 or 4, this uses the default database's unit of work and returns with luow Nothing
    ''' if that is unavailable; otherwise it adopts the caller's unit of work. z_def is copied to
    ''' the child panel in both cases.
    ''' </summary>
    Public Sub CreatUow(ByVal inyUow As UnitOfWorkSun)
        z_def = IIf(akyTag = 2 Or akyTag = 4, True, False)
        UPanelGridStlpce.z_def = z_def
        If z_def Then
            luow = lSpravaDefaultDatabazu.DefaultUow
            If luow Is Nothing Then
                Return
            End If

        Else
            luow = inyUow
        End If
    End Sub

#Region "Public Deklaration"
    Public z_def As Boolean = False
    Public kohoHladat As String
#End Region
#Region "Private Deklaration"
    Public filtrovane As Integer = 0
#End Region
#Region "Public Deklaration"
    Public luow As UnitOfWorkSun
#End Region

    Private _goVisibleDataRow As Integer
    Private Property goVisibleDataRow() As Integer
        Get
            Return _goVisibleDataRow
        End Get
        Set(value As Integer)
            _goVisibleDataRow = value

        End Set
    End Property

    Private Sub GridZoznamStlpcov_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If lSpravaDefaultDatabazu IsNot Nothing Then
            lSpravaDefaultDatabazu.UkoncSpojenie()
            RemoveHandler lSpravaDefaultDatabazu.informuj, AddressOf Informuj
        End If
        ' Changes are committed on every close; a unit of work supplied by the caller is not
        ' disposed here.
        luow.CommitChanges() 'aby sa ulozili zmeny
        If z_def Then
            luow.Dispose()
        End If
    End Sub
    Private WithEvents lSpravaDefaultDatabazu As SpravaDefaultDatabazy

    Private Sub NastavFocus()
        If Not String.IsNullOrEmpty(kohoHladat) Then
            ' Nothing is focused when kohoHladat is empty.
            Dim lZoznamStlpcov As tZoznamStlpcov = luow.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse("[Tabulka] = ?", kohoHladat))
            If Not lZoznamStlpcov Is Nothing Then
                Dim lListServer As DevExpress.Data.IListServer = TryCast(uPanelGridZoznamStlpcov.GridView.DataSource, DevExpress.Data.IListServer)
                If Not lZoznamStlpcov Is Nothing Then
                    ' The server-mode list maps the record's Oid to a list index, which is turned
                    ' into a row handle and stored in goVisibleDataRow.
                    Dim vPoradi As Integer = lListServer.GetRowIndexByKey(lZoznamStlpcov.Oid)
                    goVisibleDataRow = uPanelGridZoznamStlpcov.GridView.GetRowHandle(vPoradi)
                    vPoradi = 0
                End If
                lListServer = Nothing
            End If
            ' If no record matched, goVisibleDataRow keeps its earlier value, 0 at first, so the
            ' row derived from it is focused and selected.
            uPanelGridZoznamStlpcov.GridView.FocusedRowHandle = uPanelGridZoznamStlpcov.GridView.GetRowHandle(goVisibleDataRow)
            uPanelGridZoznamStlpcov.GridView.SelectRow(uPanelGridZoznamStlpcov.GridView.GetRowHandle(goVisibleDataRow))
        End If
    End Sub
End Class
