' Check box that is never focused by a mouse click, while its mnemonic key still toggles it
' through OnClick.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Imports DevExpress.XtraEditors

<System.Drawing.ToolboxBitmap(GetType(CheckEdit)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bCheckEditNotSelectable
    Inherits DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' CheckEdit, ktorý nemôže získať focus.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        Me.SetStyle(ControlStyles.UserMouse, False)

        ' Don't give focus any way.
        Me.FocusOnMouseDown = False
    End Sub

    Protected Overrides Function ProcessMnemonic(charCode As Char) As Boolean
        ' The key is handled only when it matches the ampersand letter in Text and the control can
        ' be selected. Returning False lets the form pass the key on to other controls.
        If Control.IsMnemonic(charCode, Me.Text) AndAlso Me.CanSelect Then
            OnClick(EventArgs.Empty)
            Return True
        End If

        Return False
    End Function

End Class
