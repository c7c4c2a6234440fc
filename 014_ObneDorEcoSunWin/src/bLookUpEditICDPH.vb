' Provides a lookup editor for a VAT number with an extra button. The button opens a flyout panel
' prefilled with the current value. The panel shows a progress indicator and hides its result
' labels until its timer runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Columns
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Public Class bLookUpEditICDPH
    Inherits bLookUpEdit
    ''' <summary>
    ''' Created in the constructor but added to the editor, with its click handler, only at runtime
    ''' in OnCreateControl.
    ''' </summary>
    Public CheckVatButton As EditorButton

    Public Sub New()
        MyBase.New()
        Me.CheckVatButton = New EditorButton
    End Sub

    Private Sub AddButtons()

        Me.CheckVatButton.Kind = ButtonPredefines.Combo
        Me.CheckVatButton.Visible = True
        Me.CheckVatButton.Enabled = True

        Me.Properties.Buttons.Add(Me.CheckVatButton)

        AddHandler MyBase.ButtonClick, AddressOf Me.CheckVatButtonClick

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            AddButtons()
        End If
    End Sub

    Sub CheckVatButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ' Reacts only to the button at index 1, which the added check button occupies when the
        ' base editor has a single button.
        If e.Button.Index = 1 Then
            Dim ICDPH As String
            ' The null-conditional passes Nothing instead of failing when the editor is empty.
            ICDPH = Me.EditValue?.ToString

            Dim BFlyoutPanel As New bFlyoutPanelICDPH
            BFlyoutPanel.textBoxVatNumber.Text = ICDPH
            BFlyoutPanel.OwnerControl = Me
            BFlyoutPanel.ProgressPanel1.Visible = True
            BFlyoutPanel.BLabel1.Text = String.Empty
            BFlyoutPanel.BSimpleButton2.Image = My.Resources.internet_browse
            BFlyoutPanel.labelAddress.Visible = False
            BFlyoutPanel.labelCompanyName.Visible = False
            BFlyoutPanel.labelRequestDate.Visible = False

            ' The timer is enabled only after the panel is shown, so the panel is visible before
            ' its timer fires.
            BFlyoutPanel.ShowBeakForm(True)
            BFlyoutPanel.Timer1.Enabled = True
        End If
    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Return

        If Not IsNothing(Me.Properties) Then
            RemoveHandler MyBase.ButtonClick, AddressOf Me.CheckVatButtonClick
        End If

    End Sub

End Class
