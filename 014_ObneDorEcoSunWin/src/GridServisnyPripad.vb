' Shows service cases (tPripad rows with Typ equal to Servis) in a master grid and keeps several
' detail panels in step with the focused case. Load builds one unit of work and a server
' collection source filtered by case type, initializes the master grid, then attaches the
' attachment, task and sub-case grids and the note editor to it. When the master raises
' RefreshChildData, the tree panel is rebuilt only while its tab group is shown, and the checklist
' is reloaded when the Atb setting is on.
Option Compare Text

Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridServisnyPripad : Inherits bXtraForm
    ''' <summary>
    ''' Set by the Shown and Hidden handlers of LayoutControlGroup3, so the tree is rebuilt only
    ''' while it is visible.
    ''' </summary>
    Dim TabStromShow As Boolean = False
    ''' <summary>
    ''' Stays Nothing unless Atb was on during Load, and RefreshChecklist checks for that.
    ''' </summary>
    Dim uPanelCheckList As PanelChecklist
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining to the other constructor runs InitializeComponent before the parameters are
        ' stored.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' If RefreshPoActivate is False, this activation only sets it to True, so the grid is
        ' reloaded from the next activation on.
        If RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridUloha_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' This one unit of work feeds both the grid source and the checklist panel.
        Dim UowPers As New UnitOfWorkEcoSun(AplikaciaData)
        ' The "?" in the criteria is bound to eTypPripadu.Servis, so only service cases are
        ' loaded.
        Dim lLinqSource = New XPServerCollectionSourceSun(UowPers, GetType(tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", eTypPripadu.Servis), False)

        UPanelGridProjekt.Typ = eTypPripadu.Servis
        UPanelGridProjekt.TypLayout = UPanelGridProjekt.Typ

        ' The parent panel is initialized first because every child call below receives
        ' UPanelGridProjekt as its parent.
        UPanelGridProjekt.InitAsParent(lLinqSource, GetType(EditProjekt), Me.AplikaciaWin, False, False)
        PanelGridPrilohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        uPanelGridZariadenie.VypniEdit = True
        UPanelGridProjekty.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, Me.AplikaciaWin, False, False)

        RtFpanelPoznamka.InitAsGridChild(UPanelGridProjekt, lLinqSource, tPripad.Fields.Poznamka.PropertyName, AplikaciaWin)

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Neografia = True Then
            Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextNeografia(Me.Text, My.Resources.Resources.Rokovania)
        End If
        ' This runs after the grid is initialized, so RefreshChecklist can read the focused row.
        If AplikaciaData.SpolocneAppData.Atb Then
            uPanelCheckList = New PanelChecklist(AplikaciaWin, UowPers, False)
            CreateLayoutItemCheckList("uPanelCheckList", uPanelCheckList)
            RefreshChecklist()
        End If

    End Sub

    Private Sub GridServisnyPripad_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If AplikaciaData.SpolocneAppData.Atb Then
            LayoutControlGroupChecklist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlGroupChecklist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim lControl As bLayoutControl = CType(sender, bLayoutControl)
        Dim lLayoutVersion As String = lControl.LayoutVersion
        ' Any mismatch, older or newer, discards the saved layout for the default.
        If Not e.PreviousVersion = lLayoutVersion Then
            ' Version is not desirable. Run RestoreDefaultLayout.
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
    Private Sub LayoutControlGroup3_Showing(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Shown
        TabStromShow = True
        ' Calling the refresh here fills the tree for the current row, because earlier
        ' RefreshChildData events were skipped while the tab was hidden.
        UPanelGridProjekt_obnovujemChild()

    End Sub
    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridProjekt.RefreshChildData
        If TabStromShow Then
            Dim lfocusedRowHandle As Integer = UPanelGridProjekt.GridView.FocusedRowHandle
            Dim lrow As XPObjectObneDor = CType(UPanelGridProjekt.GridView.GetRow(lfocusedRowHandle), XPObjectObneDor)
            ' GetRow returns Nothing for an invalid handle, such as an empty grid, and the tree is
            ' then left unchanged.
            If lrow IsNot Nothing Then

                UPanelOrganizaciaTree1.InitPanel(lrow, AplikaciaWin, UPanelGridProjekt, False)

            End If
        End If

        If AplikaciaData.SpolocneAppData.Atb Then
            RefreshChecklist()
        End If
    End Sub
    Private Sub RefreshChecklist()
        ' TryCast gives Nothing when no row is focused, so the checklist keeps its previous
        ' content.
        Dim vRow As tPripad = TryCast(UPanelGridProjekt.GridView.GetRow(UPanelGridProjekt.GridView.FocusedRowHandle), tPripad)
        If uPanelCheckList IsNot Nothing AndAlso vRow IsNot Nothing Then
            uPanelCheckList.Inicializacia(vRow)
        End If
    End Sub

    Private Sub LayoutControlGroup3_Hidden(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Hidden
        TabStromShow = False
    End Sub

    Private Function CreateLayoutItemCheckList(pole As String, ctrl As Control) As LayoutControlItem
        ' The item fills the group's client area and hides its caption, and its name is the field
        ' prefixed with "Lay".
        Dim lLayoutItem As LayoutControlItem = LayoutControlGroupChecklist.AddItem(pole, ctrl)
        lLayoutItem.Text = pole
        lLayoutItem.Name = "Lay" & pole
        lLayoutItem.FillControlToClientArea = True
        lLayoutItem.TextVisible = False
        Return lLayoutItem
    End Function

End Class
