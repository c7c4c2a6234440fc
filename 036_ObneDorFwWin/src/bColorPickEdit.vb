' Color picker that, outside design mode, takes its focused background color from Skin and uses it
' only when AplikaciaBase.PouzitFarbuAktivnyPrvok is set.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<ToolboxBitmap(GetType(DevExpress.XtraEditors.ColorPickEdit))> _
<ToolboxItem(True)> _
Public Class bColorPickEdit
    Inherits ColorPickEdit

    Public Sub New()

        If Not Systemove.IsDesignMode Then

            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl

            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub
End Class
