''' <summary>
''' Written from 014's GenerovanieDokladCD/CP (parameter dialogs opened with grid or form parameters, closed by Enter):
''' the constructors of bXtraForm passed on, and NaEnterZatvorForm.
''' </summary>
Partial Public Class bXtraFormParam

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
    End Sub

    ''' <summary>When True, Enter (outside a multi-line text) presses the dialog's AcceptButton, which confirms and closes it.</summary>
    Public Property NaEnterZatvorForm As Boolean

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If NaEnterZatvorForm AndAlso keyData = Keys.Return AndAlso AcceptButton IsNot Nothing Then
            Dim tb = TryCast(ActiveControl, TextBoxBase)
            If tb Is Nothing OrElse Not tb.Multiline Then
                AcceptButton.PerformClick()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
