' Lists activity types in a grid and shows each row's stored picture in a picture column and in a
' hover tooltip. On load, a server-side collection over tTypAktivity feeds the panel, which uses
' EditTypAktivity for editing. The grid is then tied to ToolTipController1 and, when an
' ObrazokAktivity column exists, given a picture editor. The controller's GetActiveObjectInfo
' handler reads the same ObrazokAktivity bytes from the row under the cursor.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository

Public Class GridTypAktivity
    Inherits bXtraFormEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub GridTypAktivity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim col As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tTypAktivity))
        col.DisplayablePropertiesSun = "Nazov"
        UPanelGridTypAkt.InitAsParent(col, GetType(EditTypAktivity), AplikaciaWin, False, False)
        ' Hooking the controller here is what makes hovering over the grid raise
        ' GetActiveObjectInfo.
        UPanelGridTypAkt.GridControl.ToolTipController = ToolTipController1
        Dim xColumn As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        xColumn = UPanelGridTypAkt.GridView.Columns("ObrazokAktivity")
        If xColumn Is Nothing Then Exit Sub
        Dim xRepositoryItem As New RepositoryItemPictureEdit()
        ' Squeeze shrinks oversized pictures to fit the cell and leaves smaller ones as they are;
        ' a space as NullText keeps cells without a picture blank.
        xRepositoryItem.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        xRepositoryItem.NullText = " "
        UPanelGridTypAkt.GridControl.RepositoryItems.Add(xRepositoryItem)
        xColumn.ColumnEdit = xRepositoryItem
    End Sub


    Private Sub toolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        If e.SelectedControl IsNot UPanelGridTypAkt.GridControl Then Return
        Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
        Dim superTip As New DevExpress.Utils.SuperToolTip()
        ' Finally hands info to the controller on every exit; after the early Return it is still
        ' Nothing, so no tooltip shows.
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(UPanelGridTypAkt.GridControl.GetViewAt(e.ControlMousePosition), DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            ' Only the row indicator area gets the picture; elsewhere the super tooltip stays
            ' without items.
            If hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowIndicator Then
                info = New DevExpress.Utils.ToolTipControlInfo(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowIndicator.ToString & hi.RowHandle.ToString(), "Row Handle: " & hi.RowHandle.ToString())
                Dim textItem As New DevExpress.Utils.ToolTipTitleItem()
                Dim value As Byte() = TryCast(view.GetRowCellValue(hi.RowHandle, "ObrazokAktivity"), Byte())
                Dim im As Image = Nothing
                If value IsNot Nothing Then
                    Dim mstream As New System.IO.MemoryStream(value)
                    im = Image.FromStream(mstream)
                End If
                Dim imageItem As New DevExpress.Utils.ToolTipItem()
                imageItem.Image = im
                superTip.Items.Add(imageItem)
            End If
            ' Keyed by the hit-test area, this replaces the info built above and carries the super
            ' tooltip.
            info = New DevExpress.Utils.ToolTipControlInfo(hi.HitTest, String.Empty)
            info.SuperTip = superTip

        Finally
            e.Info = info
        End Try
    End Sub
End Class
