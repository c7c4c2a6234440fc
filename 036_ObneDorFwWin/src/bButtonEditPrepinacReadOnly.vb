' ButtonEdit whose button switches the editor between read-only and editable and shows a lock
' symbol for the current state. Zamknute wraps ReadOnly and refreshes the first button's caption
' and tooltip, and a click on any button flips it.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base


<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditPrepinacReadOnly
    Inherits ButtonEdit


    Public Sub New()
        MyBase.New()

        If Systemove.IsDesignMode Then Exit Sub

        Me.EnterMoveNextControl = True
        Properties.AppearanceDisabled.ForeColor = Color.Black

        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok

        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok


    End Sub

    ''' <summary>
    ''' Assumes Buttons holds at least one entry; every caption and tooltip change goes to the first
    ''' one.
    ''' </summary>
    Private ReadOnly Property Tlacitko As EditorButton
        Get
            Return Properties.Buttons(0)
        End Get
    End Property
    Public Property Zamknute As Boolean
        Get
            Return MyBase.ReadOnly
        End Get
        Set(value As Boolean)
            MyBase.ReadOnly = value
            ' The caption shows the current state, and the tooltip names the action the next click
            ' will take.
            If MyBase.ReadOnly = True Then
                Tlacitko.Caption = "🔒"
                Tlacitko.ToolTip = "Odomknúť"

            Else
                Tlacitko.Caption = "🔓"
                Tlacitko.ToolTip = "Zamknúť"

            End If
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Systemove.IsDesignMode Then Exit Sub
        SpolFun.SetReadonlyColors(Me, False)
        ' The Glyph kind lets the button display its Caption text, and copying FontSizeDelta keeps
        ' the lock symbol scaled with the editor text.
        Tlacitko.Kind = ButtonPredefines.Glyph
        Tlacitko.Appearance.FontSizeDelta = Properties.Appearance.FontSizeDelta
        Tlacitko.Appearance.Options.UseFont = True

    End Sub

    Private Sub bButtonEditPrepinacReadOnly_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick

        Zamknute = Not Zamknute

    End Sub
End Class
