' Editor for a folder path with two buttons: Ellipsis (or F3) picks a folder, and Minus opens the
' stored folder through Systemove.OtvorPriecinok. OnCreateControl makes sure both buttons exist,
' reusing designer buttons by changing their kind. The click handler dispatches by kind rather
' than by button instance. A picked folder is written into EditValue and pushed straight to the
' first data binding.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditPriecinok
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

        ' Example: a single existing button becomes Ellipsis and a Minus button is appended. With
        ' two or more buttons, the first two are retyped and any extra buttons keep their kind.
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
        ' At design time no button is added, so the designer only sees existing buttons retyped.
        If Systemove.IsDesignMode Then Exit Sub
        Dim but As New EditorButton
        but.Kind = kind
        but.Visible = True
        but.Enabled = True
        Properties.Buttons.Add(but)

    End Sub

    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            VyberPriecinok(sender)
        End If
    End Sub

    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button.Kind = ButtonPredefines.Ellipsis Then

            VyberPriecinok(sender)
        End If

        If e.Button.Kind = ButtonPredefines.Minus Then
            OtvorPriecinok(sender)
        End If
    End Sub

    Private Sub VyberPriecinok(sender As Object)
        Dim Vybrane As String
        Vybrane = SpolFun.VyberPriecinok("Vyberte priečinok", Environment.GetFolderPath(Environment.SpecialFolder.Personal))
        ' VB string comparison treats Nothing as equal to String.Empty, so a cancelled or empty
        ' pick leaves the value unchanged.
        If Vybrane <> String.Empty Then
            EditValue = Vybrane
            If BindingManager.Bindings.Count > 0 Then
                ' WriteValue updates the bound source right away instead of waiting for
                ' validation.
                BindingManager.Bindings(0).WriteValue()
            End If
        End If
    End Sub

    Private Sub OtvorPriecinok(sender As Object)
        If DataSpolFun.MaHodnotu(EditValue) Then

            Systemove.OtvorPriecinok(EditValue.ToString(), ProcessWindowStyle.Normal)
        End If
    End Sub
End Class
