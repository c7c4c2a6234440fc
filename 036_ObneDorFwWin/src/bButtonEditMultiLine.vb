' A ButtonEdit variant whose inner text box is multi-line and word-wrapped, bound to its own
' RepositoryItemButtonEditMultiLine registered under the editor name "ButtonEditMultiLine". The
' shared constructor performs that registration once for the type, before any instance is built.
' UpdateMaskBoxProperties keeps the MaskBox settings in step with AcceptsTab, AcceptsReturn and
' ScrollBars from Properties. IsInputKey lets Enter and Tab reach the editor when those flags
' allow it. KeyDown passes NoUpAndDown to ModifyUpDown, and the flag is reset to False after the
' control is created.
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Designer.Utils
Imports DevExpress.XtraEditors.Registrator
Imports ObneDor.Fw.Base

<ToolboxBitmap(GetType(MemoEdit)), ToolboxItem(True)>
Public Class bButtonEditMultiLine
    Inherits ButtonEdit

    Shared Sub New()
        ' Runs once per type before the first instance, so the repository item is registered
        ' before any constructor needs it.
        RepositoryItemButtonEditMultiLine.RegisterButtonEditMultiLine()
    End Sub

    Public Sub New()
        MyBase.New()
        If Systemove.IsDesignMode Then Return
        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub


    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            ' DevExpress uses this name to look up the editor's registered repository item, so it
            ' has to match the registration.
            Return "ButtonEditMultiLine"
        End Get
    End Property

    Public Property NoUpAndDown As Boolean

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public Shadows ReadOnly Property Properties() As RepositoryItemButtonEditMultiLine
        Get
            ' TryCast yields Nothing instead of throwing if the base properties object is of
            ' another type.
            Return TryCast(MyBase.Properties, RepositoryItemButtonEditMultiLine)
        End Get
    End Property

    Protected Overrides ReadOnly Property AcceptsReturn() As Boolean
        Get
            Return Properties.AcceptsReturn
        End Get
    End Property

    Protected Overrides ReadOnly Property AcceptsTab() As Boolean
        Get
            Return Properties.AcceptsTab
        End Get
    End Property

    Protected Overrides Sub UpdateMaskBoxProperties(ByVal always As Boolean)
        MyBase.UpdateMaskBoxProperties(always)
        ' The inner text box may not exist yet, for example before the handle is created, and then
        ' there is nothing to sync.
        If MaskBox Is Nothing Then
            Return
        End If
        ' When always is False, each setting is written only if it differs, which avoids
        ' needlessly resetting the text box; when True, every value is reapplied.
        If always OrElse Not MaskBox.Multiline Then
            MaskBox.Multiline = True
        End If
        If always OrElse Not MaskBox.WordWrap Then
            MaskBox.WordWrap = True
        End If
        If always OrElse Not Properties.AcceptsTab = MaskBox.AcceptsTab Then
            MaskBox.AcceptsTab = Properties.AcceptsTab
        End If
        If always OrElse Not Properties.AcceptsReturn = MaskBox.AcceptsReturn Then
            MaskBox.AcceptsReturn = Properties.AcceptsReturn
        End If
        If always OrElse Not Properties.ScrollBars = MaskBox.ScrollBars Then
            MaskBox.ScrollBars = Properties.ScrollBars
        End If
    End Sub

    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        Dim res As Boolean = MyBase.IsInputKey(keyData)
        If res Then Return True
        ' Enter is treated as input only when AcceptsReturn is on; otherwise it stays available to
        ' the form, for example for navigation.
        If Properties.AcceptsReturn AndAlso keyData = Keys.Enter Then Return True
        If Properties.AcceptsTab AndAlso keyData = Keys.Tab Then Return True
        ' Reached only when the base returned False and neither flag applied, so this returns
        ' False.
        Return res
    End Function

    Private Sub bButtonEditMultiLine_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ModifyUpDown(e, NoUpAndDown)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Set after the base creation step, so any value assigned before creation is replaced by
        ' False.
        NoUpAndDown = False
    End Sub
End Class
