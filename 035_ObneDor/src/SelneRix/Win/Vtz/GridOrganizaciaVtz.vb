' Shows organizations in a master grid and binds a set of child panels to its focused row. On
' load, one unit of work feeds a server-mode collection source over tOrganizacia. The master panel
' is initialized with that source and an edit form chosen by a global setting. Every other panel
' is attached to the master with the name of a property of the organization. Saved layouts are
' reset when their version differs. The device panel's edit form follows the runtime type of its
' focused row.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Vtz
Public Class GridOrganizaciaVtz
    Inherits bXtraForm


#Region "DeclareC"

#End Region


#Region "Ctor"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so the designer components exist before the parameters are
    ''' stored. RezimFormu is then read from the parameters just assigned.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

#End Region

#Region "Form"

    Private Sub GridOrganizaciaVtz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One session per load; the source built from it is shared by the master grid and the note
        ' panel.
        Dim xSession As New UnitOfWorkSelneRix(AplikaciaData)

        Me.UPanelGridOrganizacia.oAplikaciaData = AplikaciaData
        Dim xSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(xSession, GetType(tOrganizacia))
        ' DirectCast requires AplikaciaData to be an AplikaciaDataSelnerix, otherwise loading
        ' throws InvalidCastException. The flag only decides whether EditOrganizaciaN or
        ' EditOrganizacia opens records from the master grid.
        If DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.NovyVzhladOrganizacieFormular Then
            Me.UPanelGridOrganizacia.InitAsParent(xSource, GetType(EditOrganizaciaN), AplikaciaWin, False, False)
        Else
            Me.UPanelGridOrganizacia.InitAsParent(xSource, GetType(EditOrganizacia), AplikaciaWin, False, False)
        End If
        ' The note panel gets the same xSource plus the property name, so it follows the master's
        ' current organization rather than loading its own data.
        Me.RtFpanelPoznamka.InitAsGridChild(Me.UPanelGridOrganizacia, xSource, "Poznamka", AplikaciaWin)
        ' Each child panel takes the master panel and a property name, with Nothing and two False
        ' flags. The master must be initialized first, as above.
        Me.UPanelGridAdresa.InitAsChildPanel(Me.UPanelGridOrganizacia, "Adresy", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridCislo.InitAsChildPanel(Me.UPanelGridOrganizacia, "KomunikacnyZoznam", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridOsoba.InitAsChildPanel(Me.UPanelGridOrganizacia, "Osoby", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridPrevadzka.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prevadzky", Nothing, AplikaciaWin, False, False)

        Me.UPanelGridObjekt.InitAsChildPanel(Me.UPanelGridOrganizacia, "Umiestnenia", Nothing, AplikaciaWin, False, False)

        Me.UPanelGridZariadenie.InitAsChildPanel(Me.UPanelGridOrganizacia, "Zariadenia", Nothing, AplikaciaWin, False, False)
        ' Only the New and copy buttons of the device panel are hidden here; the panel itself
        ' stays active.
        Me.UPanelGridZariadenie.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridZariadenie.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridPrilohy.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prilohy", Nothing, AplikaciaWin, False, False)

        Me.UPanelGridPrehliadky.InitAsChildPanel(Me.UPanelGridOrganizacia, "Prehliadky", Nothing, AplikaciaWin, False, False)
        ' The inspection panel hides four toolbar buttons, the most of any panel on this form.
        Me.UPanelGridPrehliadky.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPrehliadky.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPrehliadky.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPrehliadky.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridPorucha.InitAsChildPanel(Me.UPanelGridOrganizacia, "Poruchy", Nothing, AplikaciaWin, False, False)

        Me.UPanelGridOpravnenieOrganizacia.InitAsChildPanel(Me.UPanelGridOrganizacia, "Opravnenia", Nothing, AplikaciaWin, False, False)
        Me.UPanelGridSkolenie.InitAsChildPanel(Me.UPanelGridOrganizacia, "Skolenia", Nothing, AplikaciaWin, False, False)


        ' SkryZalozku runs after every InitAsChildPanel call, on just these four panels, each
        ' given the application data.
        Me.UPanelGridCislo.SkryZalozku(AplikaciaData)
        Me.UPanelGridOsoba.SkryZalozku(AplikaciaData)
        Me.UPanelGridPrevadzka.SkryZalozku(AplikaciaData)
        Me.UPanelGridZariadenie.SkryZalozku(AplikaciaData)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Compares the layout version set on the control with the version of the stored layout.
        ' For example, stored 1 against current 2 discards the user's layout and restores the
        ' default; equal versions keep it.
        Dim StoredVersion = DirectCast(sender, bLayoutControl).LayoutVersion
        If e.PreviousVersion <> StoredVersion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub



    ''' <summary>
    ''' Each branch compares the exact runtime type with Is, so a subclass of a listed type does not
    ''' match and falls through to EditZariadenie. A focused tVtzZariadenieHydrant row selects
    ''' EditHydrant.
    ''' </summary>
    Public Sub UPanelGridZariadenie_ZmenaPozicieRiadku() Handles UPanelGridZariadenie.ZmenaPozicieRiadku
        With UPanelGridZariadenie.GridView
            ' With no focused row, such as in an empty grid, EditForm keeps whatever type was set
            ' last.
            If .GetRow(.FocusedRowHandle) Is Nothing Then Exit Sub

            If .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieDraha) Then
                UPanelGridZariadenie.EditForm = GetType(EditDraha)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieElektricke) Then
                UPanelGridZariadenie.EditForm = GetType(EditElektricke)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadeniePHP) Then
                UPanelGridZariadenie.EditForm = GetType(EditPHP)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadeniePlynove) Then
                UPanelGridZariadenie.EditForm = GetType(EditPlynove)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieTlakove) Then
                UPanelGridZariadenie.EditForm = GetType(EditTlakove)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieZdvihacie) Then
                UPanelGridZariadenie.EditForm = GetType(EditZdvihacie)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzPoziarnyUzaver) Then
                UPanelGridZariadenie.EditForm = GetType(EditPoziarnyUzaver)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieHydrant) Then
                UPanelGridZariadenie.EditForm = GetType(EditHydrant)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieNezaradene) Then
                UPanelGridZariadenie.EditForm = GetType(EditNezaradene)
            ElseIf .GetRow(.FocusedRowHandle).GetType() Is GetType(tVtzZariadenieKalibracia) Then
                UPanelGridZariadenie.EditForm = GetType(EditKalibracia)
            Else
                UPanelGridZariadenie.EditForm = GetType(EditZariadenie)
            End If
        End With
    End Sub

#End Region


End Class
End Namespace
