' Shows a grid of tPripad records filtered to the Zákazka type, with linked child panels for
' attachments, tasks, sub-cases and a rich-text note that follow the focused parent row. Load
' builds one server-mode source, initializes the parent grid, then attaches each child panel to it
' by tPripad property name. An organization tree is rebuilt from the focused row only while its
' layout group is visible. The TabStromShow flag, set and cleared by that group's Shown and Hidden
' events, gates the rebuild.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Xapi.Components
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base.Lib
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base.Interfaces
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Snap.Export.Text
Imports ObneDor.Fw.Base.Classes
Imports DevExpress.XtraSpreadsheet.Commands
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base

Namespace Global.ObneDor.EcoSun.Win
Public Class GridZakazka
    Inherits bXtraForm
    ''' <summary>
    ''' True only between the tree group's Shown and Hidden events; while False, child refreshes
    ''' skip the tree.
    ''' </summary>
    Dim TabStromShow As Boolean = False
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The parameter must not be Nothing, because its RezimFormu is read right after it is stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyClass.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' When the flag is off, this activation only sets it, so the grid is refreshed from the
        ' next activation on.
        If Me.RefreshPoActivate Then
            UPanelGridProjekt.RefreshGrid()
        Else
            Me.RefreshPoActivate = True
        End If
    End Sub
    Private Sub GridUloha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(Me.AplikaciaData)
        ' The note panel also receives this filtered source.
        Dim SourceProjekt As New XPServerCollectionSourceSun(lUow, GetType(tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", eTypPripadu.Zákazka), False)
        UPanelGridProjekt.Typ = eTypPripadu.Zákazka
        ' Derived from the enum's integer value, rendered as text.
        UPanelGridProjekt.TypLayout = CStr(CInt(UPanelGridProjekt.Typ))
        ' The parent is initialized first, because each child panel below is attached to it.
        Me.UPanelGridProjekt.InitAsParent(SourceProjekt, GetType(EditProjekt), AplikaciaWin, False, False)
        Me.PanelGridPrilohy.InitAsChildPanel(Me.UPanelGridProjekt, tPripad.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        PanelGridUlohy.InitAsChildPanel(UPanelGridProjekt, tPripad.Fields.Ulohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.UPanelGridProjekty.InitAsChildPanel(Me.UPanelGridProjekt, tPripad.Fields.PodPripady.PropertyName, Nothing, Me.AplikaciaWin, False, False)
        Me.RtFpanelPoznamka.InitAsGridChild(Me.UPanelGridProjekt, SourceProjekt, tPripad.Fields.Poznamka.PropertyName, Me.AplikaciaWin)
        ' AplikaciaData must be an AplikaciaDataSelnerix, or DirectCast throws.
        If DirectCast(Me.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Neografia Then
            Me.Text = DirectCast(Me.AplikaciaData, AplikaciaDataSelnerix).DajTextNeografia(Me.Text, My.Resources.Pro_GridZakazka_SluzobneCesty)
        End If


    End Sub
    ''' <summary>
    ''' Runs on Shown, so the tree is built right away for the currently focused row.
    ''' </summary>
    Private Sub LayoutControlGroup3_Showing(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Shown

        TabStromShow = True
        UPanelGridProjekt_obnovujemChild()
    End Sub
    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridProjekt.RefreshChildData

        If TabStromShow Then
            Dim odFP As Integer = UPanelGridProjekt.GridView.FocusedRowHandle
            Dim oStrom As XPObjectObneDor = DirectCast(UPanelGridProjekt.GridView.GetRow(odFP), XPObjectObneDor)
            ' With no row at the focused handle, the tree keeps its previous content.
            If oStrom Is Nothing Then Exit Sub
            UPanelOrganizaciaTree1.InitPanel(oStrom, Me.AplikaciaWin, UPanelGridProjekt, False)
        End If


    End Sub
    ''' <summary>
    ''' Further parent refreshes leave the tree alone until the group is shown again.
    ''' </summary>
    Private Sub LayoutControlGroup3_Hidden(sender As Object, e As EventArgs) Handles LayoutControlGroup3.Hidden
        TabStromShow = False
    End Sub


End Class
End Namespace
