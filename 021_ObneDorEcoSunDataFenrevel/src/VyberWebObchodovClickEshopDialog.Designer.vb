Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Partial Class VyberWebObchodovClickEshopDialog
    Inherits bXtraForm

    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing Then
                If _uow IsNot Nothing Then
                    _uow.Dispose()
                    _uow = Nothing
                End If
                If layoutInner IsNot Nothing Then layoutInner.Dispose()
                If layoutMain IsNot Nothing Then layoutMain.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private layoutMain As bLayoutControl
    Private layoutInner As bLayoutControl
    Private groupInner As bLayoutControlGroup
    Private rootMain As bLayoutControlGroup
    Private checked As bCheckedComboBoxEditXpc
    Private btnOk As bSimpleButton
    Private btnCancel As SimpleButton
End Class
