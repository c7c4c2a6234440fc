''' <summary>
''' Shows a grid of tSprava messages, either the Spravy collection of a preset AktualnyObjekt or a
''' server-mode source over all messages. Callers set AktualnyObjekt and kohoHladat before Load,
''' which passes the data and flags to the panel and then focuses a row. Load also wires hlavneOkno
''' to the application's main form, so its NovaSprava event refreshes the grid until FormClosing
''' clears the main form's lgridspravy reference. Shown reapplies the panel's criteria after the
''' grid is filled.
''' </summary>
Public Class GridSpravy
    Inherits ObneDor.Fw.Win.bXtraForm

    Private WithEvents hlavneOkno As frmMDIEcoSunMain
    Private MainCollection As Object
    Private LenNeprecitane As Boolean = False
    Public Property PolohaOkna As System.Drawing.Point
    Public AktualnyObjekt As Data.iSpravy
    Public AktualnyTypObjektu As Type
    ''' <summary>
    ''' Copied to the panel during Load. Only the two-argument constructor sets it to True.
    ''' </summary>
    Private CistoNeprecitane As Boolean = False
    Public kohoHladat As Data.tSprava

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lLenNeprecitane As Boolean)
        MyBase.New(lAplikaciaWin)
        Me.Opacity = 0

        ' This call is required by the designer.
        InitializeComponent()

        Me.UPanelGridSprava1.PridajCloseButton()
        'Toto riesi otvorenie okna na strede aplikacie ak nema ulozenu poziciu aplikacie

        If Me.Top = 0 And Me.Left = 0 Then
            Me.NoRestoreSaveFormPosition = True
            Me.StartPosition = FormStartPosition.CenterScreen
        End If

        LenNeprecitane = lLenNeprecitane
        ' Becomes True whatever lLenNeprecitane holds; the argument itself goes only to
        ' LenNeprecitane.
        CistoNeprecitane = True

    End Sub


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lPolohaOkna As System.Drawing.Point)
        MyBase.New(lAplikaciaWin)
        Me.Opacity = 0

        Me.NoRestoreSaveFormPosition = False
        Me.PolohaOkna = lPolohaOkna

        ' This call is required by the designer.
        InitializeComponent()

        Me.UPanelGridSprava1.PridajCloseButton()

    End Sub

    Private Sub GridOrganizacia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The cursor is saved here and restored after drawing resumes. The collection binding and
        ' row focusing happen while the form is not repainted.
        Dim coreCursor = System.Windows.Forms.Cursor.Current
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Fw.Win.SuspendControlDrawing.SuspendDrawing(Me)
        Me.UPanelGridSprava1.oAplikaciaData = Me.AplikaciaData

        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        MainCollection = Nothing
        ' A preset AktualnyObjekt narrows the grid to its own Spravy. jeXpColl tells the panel
        ' which kind of source it received.
        If Not AktualnyObjekt Is Nothing Then
            MainCollection = AktualnyObjekt.Spravy
            UPanelGridSprava1.jeXpColl = True
        Else
            MainCollection = New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(Data.tSprava))
            UPanelGridSprava1.jeXpColl = False
        End If

        Me.UPanelGridSprava1.CistoNeprecitane = Me.CistoNeprecitane
        Me.UPanelGridSprava1.AktualnyObjekt = Me.AktualnyObjekt
        Me.UPanelGridSprava1.InitAsParent(MainCollection, Nothing, Me.AplikaciaWin)
        UPanelGridSprava1.EditForm = GetType(EditSprava)

        ' Assigning the WithEvents field subscribes this form to the main form's NovaSprava event.
        Me.hlavneOkno = ObneDor.Fw.Win.AplikaciaWin.MainForm
        NastavFocus()

        Fw.Win.SuspendControlDrawing.ResumeDrawing(Me)
        Cursor.Current = coreCursor

        ' With no AktualnyObjekt the null-conditional yields Nothing, so the title's placeholder
        ' is filled with an empty value.
        Me.Text = String.Format(My.Resources.Pro_GridSpravy_Spravy0, AktualnyObjekt?.Popis)

    End Sub

    ''' <summary>
    ''' Runs between BeginUpdate and EndUpdate. It looks up the data-source index whose Oid equals
    ''' kohoHladat.Oid and converts it to a row handle for focus and selection. For example, a match
    ''' at index 4 focuses GetRowHandle(4). A negative result, or no kohoHladat, focuses and selects
    ''' the last row instead.
    ''' </summary>
    Private Sub NastavFocus()
        Me.UPanelGridSprava1.GridControl.BeginUpdate()
        If Me.kohoHladat IsNot Nothing Then
            Dim umiestnenie As Integer
            umiestnenie = Me.UPanelGridSprava1.GridView.LocateByValue("Oid", Me.kohoHladat.Oid)
            If umiestnenie >= 0 Then
                Me.UPanelGridSprava1.GridView.FocusedRowHandle = Me.UPanelGridSprava1.GridView.GetRowHandle(umiestnenie)
                Me.UPanelGridSprava1.GridView.SelectRow((Me.UPanelGridSprava1.GridView.GetRowHandle(umiestnenie)))
            Else
                Me.UPanelGridSprava1.GridView.MoveLast()
                Me.UPanelGridSprava1.GridView.SelectRow((Me.UPanelGridSprava1.GridView.FocusedRowHandle))
            End If
        Else
            Me.UPanelGridSprava1.GridView.MoveLast()
            Me.UPanelGridSprava1.GridView.SelectRow((Me.UPanelGridSprava1.GridView.FocusedRowHandle))
        End If
        Me.UPanelGridSprava1.GridControl.EndUpdate()
    End Sub

    Private Sub GridOrganizacia_NovaSprava(sender As Object, e As Object) Handles hlavneOkno.NovaSprava
        UPanelGridSprava1.RefreshGrid()
    End Sub

    Private Sub GridSpravy_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Left True here; nothing in this form resets it.
        UPanelGridSprava1.EsteNaplnam = True
        ' The flag is raised only while NastavCriteriaPanelu runs, then lowered again.
        Me.UPanelGridSprava1.NemenitSelection = True
        Me.UPanelGridSprava1.NastavCriteriaPanelu()
        Me.UPanelGridSprava1.NemenitSelection = False
    End Sub

    Private Sub GridOrganizacia_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        hlavneOkno.lgridspravy = Nothing
    End Sub


End Class
