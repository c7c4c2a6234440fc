' Turns a grid lookup editor into a type-in combo box. At runtime creation it shows "-" for an
' empty value, accepts typed text as a new value, autocompletes, and filters popup rows by
' substring. The VypnuteCombo flag switches this behaviour off: its setter turns autocomplete off
' and hides the drop-down button, and the QueryPopUp handler cancels every popup while the flag is
' set. The interface members pass the base editor's EditAplikaciaWin and EditPomocnyObject through
' unchanged.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

<ToolboxBitmap(GetType(GridLookUpEdit)), ToolboxItem(True)>
Public Class bGridLookUpEditComboBoxMode
    Inherits bGridLookUpEdit
    Implements ILookUpObneDor
    Public Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Implements ILookUpObneDor.BeforeEditFormShowDialog
    Public Event MenilNaFormulari() Implements ILookUpObneDor.MenilNaFormulari

    Public Property DetailMember As String Implements ILookUpObneDor.DetailMember
    Public Property ParentObject As Data.XPObjectObneDor Implements ILookUpObneDor.ParentObject
    Public ReadOnly Property IAplikaciaWin As AplikaciaWin Implements ILookUpObneDor.IAplikaciaWin
        Get
            Return EditAplikaciaWin
        End Get
    End Property
    Public ReadOnly Property IPomocnyObject As Object Implements ILookUpObneDor.IPomocnyObject
        Get
            Return EditPomocnyObject
        End Get
    End Property

    Private _VypnuteCombo As Boolean
    Public Property VypnuteCombo As Boolean
        Get
            Return Me._VypnuteCombo
        End Get
        Set(ByVal Value As Boolean)
            Me._VypnuteCombo = Value
            ' Autocomplete is off whenever the combo is switched off, so typing cannot pick a row
            ' while the list is unavailable.
            Me.Properties.AutoComplete = Not Value
            For Each ed As EditorButton In Me.Properties.Buttons
                If ed.Kind = ButtonPredefines.DropDown Then
                    ' Only drop-down buttons change visibility; glyph or other buttons keep their
                    ' state.
                    Me.BeginUpdate()
                    ed.Visible = Not Value
                    Me.EndUpdate()
                End If
            Next

        End Set
    End Property
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Skipping this in the designer keeps these runtime settings out of the serialized
        ' designer properties.
        If Systemove.IsDesignMode Then Exit Sub
        OnDelSetNothing = False
        Me.Properties.NullText = "-"
        Me.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.Properties.AutoComplete = True
        Me.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.Contains
    End Sub
    ''' <summary>
    ''' Stops a popup opened by a key or by code as well, because hiding the button alone would not
    ''' block those.
    ''' </summary>
    Private Sub bGridLookUpEditComboBoxMode_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.QueryPopUp
        If Me.VypnuteCombo Then
            e.Cancel = True
        End If
    End Sub
End Class
