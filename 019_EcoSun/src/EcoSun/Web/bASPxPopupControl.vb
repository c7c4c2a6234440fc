' Popup preset as a 300 by 200 pixel modal dialog centred in the browser window, draggable and
' resizable live, with no close button. Unlike the other wrappers it uses fixed 12 and 10 point
' fonts in place of the skin size.
Imports System.Web.UI.WebControls
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
    Public Class bASPxPopupControl
        Inherits DevExpress.Web.ASPxPopupControl.ASPxPopupControl

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Width = Unit.Pixel(300)
                Me.Height = Unit.Pixel(200)
                Me.Modal = True
                Me.ShowCloseButton = False
                Me.AllowDragging = True
                Me.PopupHorizontalAlign = DevExpress.Web.ASPxClasses.PopupHorizontalAlign.WindowCenter
                Me.PopupVerticalAlign = DevExpress.Web.ASPxClasses.PopupVerticalAlign.WindowCenter
                ' Keeps the popup re-centred when the browser window changes.
                Me.AutoUpdatePosition = True
                Me.ResizingMode = DevExpress.Web.ASPxClasses.ResizingMode.Live
                Me.AllowResize = True
                Me.HeaderStyle.ForeColor = Drawing.Color.AliceBlue
                Me.HeaderStyle.Font.Size = FontUnit.Point(12)
                Me.ContentStyle.ForeColor = Drawing.Color.AliceBlue
                Me.ContentStyle.Font.Size = FontUnit.Point(10)
            End If
        End Sub

    End Class

End Namespace
