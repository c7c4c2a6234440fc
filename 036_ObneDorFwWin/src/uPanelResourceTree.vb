' A user control that shows a resource tree with a toolbar, a find panel and saved layout views.
' On load it takes the application objects from the parent form. For a top-level panel that allows
' views, it then creates a layout manager and binds it to the toolbar lookup. On disposal that
' manager writes the current layout back to its XML file. Double-clicking a node reads a Guid from
' the tree's second column and passes it to the overridable ZavolajOkno, which does nothing here.
Imports DevExpress.XtraEditors.Repository ''nutné dať
Imports ObneDor.Fw.Base


Public Class uPanelResourceTree
    Implements IPanelRozlozenia


#Region "Declarations"

    ''' <summary>
    ''' Created in the constructor as OdkladaciObjektPohlad; the two-argument Save and
    ''' RestoreControls point its Subor at a file and then call Uloz or Nacitaj.
    ''' </summary>
    Protected WithEvents PomObj As Nastavenia

    Public uow As ObneDor.Fw.Data.UnitOfWorkSun

    ''' <summary>
    ''' When True, Load never creates SpravcaRozlozeni, so CloseAndSave returns without saving
    ''' anything.
    ''' </summary>
    Public NechcemNacitavatPohlady As Boolean = False


    ''' <summary>
    ''' Stays Nothing for child panels and when views are disabled; CloseAndSave relies on that
    ''' check.
    ''' </summary>
    Public SpravcaRozlozeni  As SpravcaRozlozeniPohlad


    Public Property JeChildpanel As Boolean = False
    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    Public Property oAplikaciaData As Fw.Data.AplikaciaData
    Public Property oAplikaciaWin As AplikaciaWin


#End Region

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

    Public ReadOnly Property lparenform As System.Windows.Forms.Form
        Get
            Return Me.ParentForm
        End Get
    End Property

    Public Overridable ReadOnly Property BarManager As DevExpress.XtraBars.BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return Me.bBarManager1
        End Get
    End Property

    ''' <summary>
    ''' Hook called from the double-click handler with the hit info and the node's Guid; a derived
    ''' panel overrides it to react.
    ''' </summary>
    Public Overridable Sub ZavolajOkno(ByVal hi As DevExpress.XtraTreeList.TreeListHitInfo, ByVal akeOid As System.Guid) 


    End Sub
    Private Sub BResourceTree1_DoubleClick(sender As Object, e As MouseEventArgs) Handles BResourceTree1.MouseDoubleClick
        Dim xtree As DevExpress.XtraTreeList.TreeList = DirectCast(sender, DevExpress.XtraTreeList.TreeList)


        Dim p As New Point(e.Location.X, e.Y)

        Dim hi As DevExpress.XtraTreeList.TreeListHitInfo = DirectCast(xtree.CalcHitInfo(p), DevExpress.XtraTreeList.TreeListHitInfo)

        If hi IsNot Nothing Then
            If hi.Node IsNot Nothing Then

                ' The key comes from column index 1 by absolute index; a node with no value there
                ' is skipped. CType throws if the stored value is not a Guid.
                Dim pKey = hi.Node.GetValue(BResourceTree1.Columns.Item(1).AbsoluteIndex)

                If pKey IsNot Nothing Then
                    Dim zakeOid = CType(pKey, Guid)
                    Dim xoid As Object = zakeOid

                    ZavolajOkno(hi, zakeOid)

                End If

            End If

        End If


    End Sub

    Public Sub New()
        InitializeComponent()


        Me.PomObj = New OdkladaciObjektPohlad

        BResourceTree1.OptionsFind.AllowFindPanel = True
        BResourceTree1.OptionsBehavior.EnableFiltering = True

        ' The vertical scrollbar is hidden at all times.
        Me.BResourceTree1.VertScrollVisibility = DevExpress.XtraTreeList.ScrollVisibility.Never
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHladaj.ItemClick
        ' Each click flips whether the find panel stays visible.
        Me.BResourceTree1.OptionsFind.AlwaysVisible = Not Me.BResourceTree1.OptionsFind.AlwaysVisible

    End Sub

    Public LayoutNacitany As Boolean


    Private Sub uPanelFree_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' DirectCast requires the parent form to be a bXtraForm and throws otherwise.
        Me.oAplikaciaWin = DirectCast(Me.ParentForm, bXtraForm).AplikaciaWin
        Me.oAplikaciaData = Me.oAplikaciaWin.AplikaciaData


        '' Inac spravca rozložení sa vytvára zbytočne

        If Me.JeChildpanel = False Then
            If Not NechcemNacitavatPohlady Then
                BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.SpravcaRozlozeni = New SpravcaRozlozeniPohlad(Me)

                Me.NazovPracovnehoPrvku = Me.Name
                BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                ' Runs after the manager exists and NazovPracovnehoPrvku is set, binding the
                ' lookup editor and the bar item to the available layouts.
                SpravcaRozlozeni.NastavLookUpRozlozeni(RepositoryItemLookUpEditPrehlad, BarEditItemPohlad)


            End If

        End If

    End Sub

    Public Sub CloseAndSave()
        If Me.SpravcaRozlozeni Is Nothing Then Return

        ' Saves to the file the manager currently has open, passing False as the second argument.
        Me.SpravcaRozlozeni.SaveToXml(Me.SpravcaRozlozeni.AktualnyXmlSubor, False)

    End Sub


    Private Sub uPanelGrid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Systemove.IsDesignMode Then Exit Sub

        ' Disposal triggers the save, so the layout persists whenever the panel closes outside
        ' design mode.
        CloseAndSave()


    End Sub

    Public Overridable Sub SaveControls(AkySubor As String)

    End Sub


    Public Overridable Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        ' A null or empty path saves nothing; NameDir is not read.
        If String.IsNullOrEmpty(AkySubor) = False Then
            Me.PomObj.Subor = AkySubor
            Me.PomObj.Uloz()
        End If

    End Sub

    Public Overridable Sub RestoreControls(AkySubor As String)

    End Sub

    Public Overridable Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        If String.IsNullOrEmpty(AkySubor) = False Then
            Me.PomObj.Subor = AkySubor

            ' Loads only when the file exists, so a panel with no saved file keeps its defaults.
            If My.Computer.FileSystem.FileExists(Me.PomObj.Subor) = True Then Me.PomObj.Nacitaj()
        End If

    End Sub


    Private Sub SchedulerControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BResourceTree1.KeyDown
        ' Ctrl+Shift+P opens a property form for the tree, and Ctrl+Shift+Q opens one for its
        ' first column.
        If e.Control And e.Shift Then

            If e.KeyCode = Keys.P Then
                Dim f As New PropertyFormSun(Me.oAplikaciaWin, Me.BResourceTree1)
                f.Show()

            ElseIf e.KeyCode = Keys.Q Then
                Dim f As New PropertyFormSun(Me.oAplikaciaWin, Me.BResourceTree1.Columns.Item(0))
                f.Show()
            End If

        End If


    End Sub

End Class
