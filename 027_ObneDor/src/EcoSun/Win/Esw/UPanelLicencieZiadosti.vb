' Grid panel of activation requests where the edit action opens a ParaKeyGen window for the
' focused request. While the panel lives, it also supplies its own icons for the User1 and User2
' error types of DXErrorProvider.
Namespace EcoSun.Win.Esw
Public Class UPanelLicencieZiadosti
    Inherits ObneDor.Fw.Win.uPanelGrid
#Region "DXErrorProvider"
    Dim IconPovolene As System.Drawing.Image = My.Resources.Action_Grant
    Dim IconZakazane As System.Drawing.Image = My.Resources.Action_Deny
    ''' <summary>
    ''' Other error types leave e.ErrorIcon unchanged, so the standard icons still show for them.
    ''' </summary>
    Private Sub DXErrorProvider_GetErrorIcon(ByVal e As DevExpress.XtraEditors.DXErrorProvider.GetErrorIconEventArgs)
        If e.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User1 Then
            e.ErrorIcon = IconPovolene
        End If
        If e.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User2 Then
            e.ErrorIcon = IconZakazane
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' GetErrorIcon is a Shared event, so the type itself holds this delegate. Registration
            ' is skipped in the designer.
            AddHandler DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.GetErrorIcon, AddressOf DXErrorProvider_GetErrorIcon
        End If
    End Sub
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Without this, the shared event would keep the disposed panel referenced and still
        ' answering icon requests.
        RemoveHandler DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.GetErrorIcon, AddressOf DXErrorProvider_GetErrorIcon
    End Sub
#End Region


    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        Dim RowHandle As Integer
        RowHandle = Me.GridView.FocusedRowHandle
        ' Negative handles, such as group rows or no focused row, open nothing.
        If RowHandle >= 0 Then
            Dim ziadost As Data.tAktivaciaZiadost = Nothing
            ziadost = CType(GridView.GetRow(RowHandle), Data.tAktivaciaZiadost)
            If ziadost IsNot Nothing Then
                Dim pom As New ParaKeyGen(Me.oAplikaciaWin, ziadost)
                pom.Show()
            End If
        End If
        ' Set on every path, even when no window was opened.
        nespusti = True
    End Sub

End Class
End Namespace
