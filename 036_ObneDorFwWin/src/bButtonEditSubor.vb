' Editor for a file path, aimed at PST files, with two buttons: Ellipsis (or F3) picks a file, and
' Minus opens the stored path through Systemove.OtvorLink. OnCreateControl makes sure both buttons
' exist, retyping existing ones before adding any that are missing. The click handler dispatches
' by button kind. A picked file goes into EditValue and, when the control is data bound, to the
' first binding at once.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditSubor
    Inherits bButtonEdit

    Private EditObject As XPObjectObneDor
    Private Member As String
    Public ReadOnly Property oAplikaciaData As AplikaciaData
        Get
            ' Requires the hosting form to be a bXtraForm.
            Return CType(FindForm(), bXtraForm).AplikaciaData
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        If Systemove.IsDesignMode Then Exit Sub

        Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub

    ''' <param name="lEditObject">objekt</param>
    ''' <param name="lMember">stlpec</param>
    Public Sub SetParams(lEditObject As XPObjectObneDor, lMember As String)
        EditObject = lEditObject
        Member = lMember
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        ' Example: one existing button becomes Ellipsis and a Minus button is added. With two or
        ' more buttons, the first two are retyped in place and nothing is added.
        If Properties.Buttons.Count > 0 Then
            Properties.Buttons(0).Kind = ButtonPredefines.Ellipsis
        Else
            Call AddButon(ButtonPredefines.Ellipsis)
        End If
        If Properties.Buttons.Count > 1 Then
            Properties.Buttons(1).Kind = ButtonPredefines.Minus
        Else
            Call AddButon(ButtonPredefines.Minus)
        End If
    End Sub

    Private Sub AddButon(kind As ButtonPredefines)
        ' Skipped at design time, so the designer never gets generated buttons.
        If Systemove.IsDesignMode Then Exit Sub
        Dim but As New EditorButton
        but.Kind = kind
        but.Visible = True
        but.Enabled = True
        Properties.Buttons.Add(but)
    End Sub

    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            VyberSubor(sender)
        End If
    End Sub

    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            VyberSubor(sender)
        End If

        If e.Button.Kind = ButtonPredefines.Minus Then
            OtvorSubor(sender)
        End If
    End Sub

    Private Sub VyberSubor(sender As Object)
        ' RestoreDirectory puts the current directory back to its former value after the dialog
        ' closes.
        Dim openFileDialog As New System.Windows.Forms.OpenFileDialog() With {
            .Filter = "PST súbory (*.pst)|*.pst|Všetky súbory (*.*)|*.*",
            .RestoreDirectory = True
        }

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            EditValue = openFileDialog.FileName
            ' When BindingManager is Nothing, the null-conditional comparison yields Nothing,
            ' which If treats as False, so an unbound control skips WriteValue.
            If BindingManager?.Bindings.Count > 0 Then
                BindingManager.Bindings(0).WriteValue()
            End If
        End If
    End Sub

    Private Sub OtvorSubor(sender As Object)
        If DataSpolFun.MaHodnotu(EditValue) Then

            Systemove.OtvorLink(EditValue.ToString())
        End If
    End Sub
End Class
