''' <summary>
''' Base of the framework's small parameter dialogs (date ranges, choices): a bXtraForm opened with the window
''' framework, with a tool-tip controller on which the error provider shows validation hints.
''' </summary>
Public Class bXtraFormParam
    Inherits bXtraForm

    ''' <summary>Where validation hints of the dialog's editors are shown.</summary>
    Public Property ToolTip As DevExpress.Utils.ToolTipController = New DevExpress.Utils.ToolTipController()
    ''' <summary>The dialog's validation provider: rules of its editors; ValidateEx lists the broken ones.</summary>
    Protected dxValidationProvider1 As New bDXValidationProvider()

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
    End Sub
End Class
