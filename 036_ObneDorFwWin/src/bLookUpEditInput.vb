' Configures a lookup editor derived from bLookUpEditXno for typed input rather than picking from
' a dropdown. When the control is created outside design mode, it sets base flags first and then
' overrides the popup, search, null-text and Space/Delete behaviour, and reorders the buttons. The
' new and open buttons start hidden. They appear while the editor has focus or the mouse is over
' it.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base

<System.Drawing.ToolboxBitmap(GetType(LookUpEdit))>
<ComponentModel.ToolboxItem(True)>
Public Class bLookUpEditInput
    Inherits bLookUpEditXno

    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' The two flags are set before MyBase.OnCreateControl runs so they are in place during base
    ''' creation. Everything after the base call overrides what the base set up.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        If Systemove.IsDesignMode Then Exit Sub
        VypniGridTlacitko = True
        VypniTriBodkyTlacitka = True
        If PouzitDatasourceDoVyberu Then
            VypniTriBodkyTlacitka = False
        End If
        MyBase.OnCreateControl()
        OnSpaceOpenPopup = False
        OnDelSetNothing = False
        Me.Properties.TextEditStyle = TextEditStyles.Standard
        Me.Properties.AcceptEditorTextAsNewValue = False
        CType(Me.Properties, RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = False
        Me.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        CType(Me.Properties, RepositoryItemPopupBase).ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.Properties.NullText = ""
        ShowButtons(False)
        ' The first button is either moved to the end and made the default action button, or
        ' hidden when PouzitDatasourceDoVyberu is set, in which case the ellipsis button is moved
        ' last instead.
        Dim lbutton As EditorButton = Me.Properties.Buttons(0)
        If Not PouzitDatasourceDoVyberu Then
            Me.Properties.Buttons.RemoveAt(0)
            Me.Properties.Buttons.Add(lbutton)
            lbutton.IsDefaultButton = True
            ' Removing and re-adding shifts the indexes, so the action index is looked up again.
            ' With three buttons, the former first button ends at index 2.
            CType(Me.Properties, RepositoryItemPopupBase).ActionButtonIndex = Me.Properties.Buttons.IndexOf(lbutton)
        Else
            lbutton.Visible = False
            Me.Properties.Buttons.RemoveAt(Me.Properties.Buttons.IndexOf(Me.EllipsisButton))
            Me.Properties.Buttons.Add(Me.EllipsisButton)
            Me.EllipsisButton.Visible = True
        End If
    End Sub

    Sub Novy()
        Me.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' ParentObject is set only when the hosting form is a _frmEditDetail. Otherwise it is left
    ''' unchanged.
    ''' </summary>
    Protected Sub SetParentObject()
        Dim frm As Form = Me.FindForm
        If TypeOf frm Is _frmEditDetail Then
            Me.ParentObject = CType(frm, _frmEditDetail).EditObject
        End If
    End Sub

    Private Sub bLookUpEditCislo_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.GotFocus
        ShowButtons(True)
    End Sub
    Private Sub ShowButtons(zobraz As Boolean)
        Me.NewObjectButton.Visible = zobraz
        Me.OpenObjectButton.Visible = zobraz
    End Sub

    Private Sub bLookUpEditCislo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        ShowButtons(False)
    End Sub

    Private Sub bLookUpEditCislo_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter
        ShowButtons(True)
    End Sub
    ''' <summary>
    ''' While the editor is active the buttons stay visible after the mouse leaves. Losing focus
    ''' hides them.
    ''' </summary>
    Private Sub bLookUpEditCislo_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave
        If Not Me.IsEditorActive Then
            ShowButtons(False)
        End If
    End Sub
End Class
