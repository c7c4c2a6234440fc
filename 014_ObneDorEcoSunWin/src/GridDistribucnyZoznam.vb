' Shows distribution lists in a parent grid and each list's addressees in a child grid bound to
' it. Load builds the data source for the parent grid and links the child panel to it. The
' constructor subscribes to the parent grid's focus changes, and disposal removes that
' subscription. Each time the focused list changes, the two send buttons on the addressee panel
' are relabelled and restyled according to the list's type.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.ModuleSuspendDrawing
Imports ObneDor.Fw.Win

Public Class GridDistribucnyZoznam
    Inherits bXtraFormEcoSun

    Dim XpPost As Object
    ''' <summary>
    ''' Subscribes to focused-row changes so the addressee panel's send buttons follow the focused
    ''' list.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        AddHandler DirectCast(PanelGridDistZoznam.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowChanged, AddressOf frChanged
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs the base constructor first, then takes the form mode from the passed grid parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        rezimFormu = GridFormParam.RezimFormu
        AddHandler DirectCast(PanelGridDistZoznam.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowChanged, AddressOf frChanged
    End Sub

    ''' <summary>
    ''' Each activation while RefreshPoActivate is True reloads the parent grid; when it is False,
    ''' that activation skips the refresh and only sets the flag, so later activations refresh
    ''' again.
    ''' </summary>
    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If Me.RefreshPoActivate Then
            Me.PanelGridDistZoznam.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' Both checks are needed because the panel or its view may already be Nothing when the
        ' form is disposed.
        If Not IsNothing(Me.PanelGridDistZoznam) AndAlso Not IsNothing(Me.PanelGridDistZoznam.GridView) Then
            RemoveHandler DirectCast(PanelGridDistZoznam.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowChanged, AddressOf frChanged
        End If
    End Sub

    Private Sub GridDistribucnyZoznam_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim oldcursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        SuspendDrawing(Me)

        ' A new unit of work feeds a server-mode source of tDistribucnyZoznam to the parent grid.
        ' The child panel binds through the "ZoznamMailov" member, so it shows the addressees of
        ' the focused list.
        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim mCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(Uow, GetType(tDistribucnyZoznam))
        PanelGridDistZoznam.InitAsParent(mCollectionSource, GetType(EditDistribucnyZoznam), Me.AplikaciaWin, False, False)
        PanelGridAdresati.InitAsChildPanel(PanelGridDistZoznam, "ZoznamMailov", Nothing, Me.AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' The popup menus are attached in both cases, but only the DropDown style shows them. With
    ''' Default the buttons act as plain buttons.
    ''' </summary>
    Private Sub SetDropDown(ByVal lButtonStyle As DevExpress.XtraBars.BarButtonStyle)
        PanelGridAdresati.BarButtonMailOznacenym.ButtonStyle = lButtonStyle
        PanelGridAdresati.BarButtonMailOznacenym.DropDownControl = PanelGridAdresati.PopupMenuOznacenym
        PanelGridAdresati.BarButtonMailVsetkym.ButtonStyle = lButtonStyle
        PanelGridAdresati.BarButtonMailVsetkym.DropDownControl = PanelGridAdresati.PopupMenuVsetkym
    End Sub
    Private Sub frChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        ' When no row is focused, GetRow gives Nothing, and the buttons keep their previous
        ' captions and style.
        Dim lTDistribucnyZoznam As tDistribucnyZoznam = DirectCast(DirectCast(PanelGridDistZoznam.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(DirectCast(PanelGridDistZoznam.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowHandle), tDistribucnyZoznam)
        If Not IsNothing(lTDistribucnyZoznam) Then   'ak je vybraný distribučný zoznam
            ' SMS lists get SMS captions and plain buttons. Every other list type is treated as
            ' mail and gets drop-down buttons.
            If lTDistribucnyZoznam.TypDz = eTypDZ.SMS Then
                PanelGridAdresati.BarButtonMailOznacenym.Caption = MLString.ml_string(2284, "SMS označeným")
                PanelGridAdresati.BarButtonMailVsetkym.Caption = MLString.ml_string(2285, "SMS všetkým")
                SetDropDown(DevExpress.XtraBars.BarButtonStyle.Default)
            Else
                PanelGridAdresati.BarButtonMailOznacenym.Caption = MLString.ml_string(2286, "Mail označeným")
                PanelGridAdresati.BarButtonMailVsetkym.Caption = MLString.ml_string(2287, "Mail všetkým")
                SetDropDown(DevExpress.XtraBars.BarButtonStyle.DropDown)
            End If
        End If
    End Sub
End Class
