''' <summary>
''' Shows one file in a scrollable picture editor, with an icon when no image can be read, and keeps
''' a size-mode combo box and a zoom track bar in step with it. Inicialize must run first: it loads
''' the file and copies zoom and size mode from the shared UpanelObrazky.ObrazkyParametre settings,
''' and user changes are saved back there. Context buttons pass the file to the owning panel, then
''' reload it.
''' </summary>
Public Class bPictureView
    Private oUpanelObrazky As UpanelObrazky
    ''' <summary>
    ''' While True, the combo box and track bar handlers return at once; it starts True so the
    ''' control values set in Inicialize are not written back.
    ''' </summary>
    Private updateValues As Boolean = True
    ''' <summary>
    ''' Chooses which panel calls the context buttons make, and in Inicialize forces Squeeze mode
    ''' instead of the saved size mode.
    ''' </summary>
    Private ZNovyVolby As Boolean = False
    Private oAplikaciaWin As AplikaciaWin
    Private cestasuboru As String

    Private info As System.IO.FileInfo
    ''' <summary>
    ''' Set only when the file gave a real image rather than a fallback icon.
    ''' </summary>
    Private JeObrazok As Boolean = False
    Private mamUpanelObrazky As Boolean = True
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub Inicialize(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUpanelObrazky As UpanelObrazky, ByVal lcestasuboru As String, ByVal lZNovyVolby As Boolean)
        Me.oUpanelObrazky = lUpanelObrazky
        mamUpanelObrazky = oUpanelObrazky IsNot Nothing

        Me.oAplikaciaWin = lAplikaciaWin
        Me.ZNovyVolby = lZNovyVolby
        peScrollable.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[Default]
        peScrollable.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        peScrollable.Properties.BestFitWidth = peScrollable.Width
        Me.OtvorSubor(lcestasuboru)
        If mamUpanelObrazky Then
            ' The saved zoom is applied only when a file path has been given at some point.
            If info IsNot Nothing Then
                peScrollable.Properties.ZoomPercent = UpanelObrazky.ObrazkyParametre.ZoomForm
            End If
            ztbZoomPercent.Value = CInt(peScrollable.Properties.ZoomPercent)
            If lZNovyVolby Then
                peScrollable.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
                comboBoxSizeMode.SelectedIndex = 5
            Else
                comboBoxSizeMode.SelectedIndex = UpanelObrazky.ObrazkyParametre.SizeMode
            End If
            ' From here on, user edits of the combo box and track bar take effect.
            updateValues = False
        Else
            comboBoxSizeMode.SelectedIndex = 5
        End If
    End Sub
    Public Sub OtvorSubor(lcestasuboru As String)
        cestasuboru = lcestasuboru
        ' An empty or null path leaves the earlier FileInfo in place, so the previous file is
        ' loaded again.
        If Not String.IsNullOrEmpty(cestasuboru) Then
            info = New System.IO.FileInfo(cestasuboru)
        End If
        DajObrazokZSuboru()
    End Sub

    Private Sub DajObrazokZSuboru()
        JeObrazok = False
        If info IsNot Nothing Then
            peScrollable.EditValue = UpanelObrazky.GetImageForFile(info)
            If peScrollable.EditValue Is Nothing Then
                peScrollable.EditValue = UpanelObrazky.GetIconForFile(info)
            Else
                JeObrazok = True
            End If
        End If
    End Sub

    Private Sub comboBoxSizeMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboBoxSizeMode.SelectedIndexChanged
        If updateValues Then
            Return
        End If
        ' The combo index picks the mode by position, so index 5 gives Squeeze and index 0 gives
        ' Clip; the index itself is what gets saved.
        Dim m = {
            DevExpress.XtraEditors.Controls.PictureSizeMode.Clip,
            DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch,
            DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom,
            DevExpress.XtraEditors.Controls.PictureSizeMode.StretchHorizontal,
            DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical,
            DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
            }
        Dim nvy As Int32 = comboBoxSizeMode.SelectedIndex
        UpanelObrazky.ObrazkyParametre.SizeMode = comboBoxSizeMode.SelectedIndex
        peScrollable.Properties.SizeMode = m(nvy)
    End Sub

    Private Sub ztbZoomPercent_EditValueChanged(sender As Object, e As EventArgs) Handles ztbZoomPercent.EditValueChanged
        If updateValues Then
            Return
        End If
        ' Changing the zoom switches the combo to Clip, which runs its handler and saves size mode
        ' 0.
        comboBoxSizeMode.SelectedIndex = 0
        If Not cestasuboru Is Nothing Then
            peScrollable.Properties.ZoomPercent = ztbZoomPercent.Value
        End If
        UpanelObrazky.ObrazkyParametre.ZoomForm = ztbZoomPercent.Value
    End Sub

    Private Sub peScrollable_ZoomPercentChanged(sender As Object, e As EventArgs) Handles peScrollable.ZoomPercentChanged
        ' Raising the guard stops the track bar update below from running its own handler and
        ' resetting the size mode to Clip.
        updateValues = True
        Try
            ztbZoomPercent.Value = CInt(peScrollable.Properties.ZoomPercent)
            UpanelObrazky.ObrazkyParametre.ZoomForm = ztbZoomPercent.Value
        Finally
            updateValues = False
        End Try
    End Sub

    Private Sub peScrollable_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles peScrollable.ContextButtonClick
        If Not mamUpanelObrazky Then
            Return
        End If
        If e.Item.Name = "itemOpen" Then
            If peScrollable.EditValue IsNot Nothing Then
                ' The current image is released before the file is handed to the panel, and the
                ' file is read again afterwards.
                peScrollable.EditValue.dispose()
            End If
            If ZNovyVolby Then
                oUpanelObrazky.OtvorSuborExternomEditore(cestasuboru)
            Else
                oUpanelObrazky.SpravujZaznam(True, True, 0)
            End If
            DajObrazokZSuboru()
        ElseIf e.Item.Name = "itemInfo" Then
            If ZNovyVolby Then
                oUpanelObrazky.InfooSubore(cestasuboru)
            Else
                oUpanelObrazky.InfoSuboru()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drops the references to the file, the panel and the image when the control goes away.
    ''' </summary>
    Private Sub bPictureView_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        info = Nothing
        oUpanelObrazky = Nothing
        peScrollable.EditValue = Nothing
        peScrollable?.Dispose()
    End Sub

End Class
