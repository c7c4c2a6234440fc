' A simple button that does not take focus on a mouse click, so focus stays where it was; its
' mnemonic key still clicks it.
Imports System.Windows.Forms
Imports System.ComponentModel

''' <summary>
''' Prevence ukrádání focusu po kliknutí myši
''' </summary>
<ToolboxBitmap(GetType(DevExpress.XtraEditors.SimpleButton))>
<ToolboxItem(True)>
Public Class bSimpleButtonNotSelectable
    Inherits DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        Me.SetStyle(ControlStyles.UserMouse, False)
        Me.FocusOnMouseDown = False
    End Sub
    Protected Overrides Function ProcessMnemonic(ByVal charCode As Char) As Boolean
        ' The mnemonic raises Click directly, without moving focus, when the button can be
        ' selected.
        If IsMnemonic(charCode, Me.Text) AndAlso CanSelect Then
            Me.OnClick(EventArgs.Empty)
            Return True
        Else
            Return False
        End If
    End Function


End Class
