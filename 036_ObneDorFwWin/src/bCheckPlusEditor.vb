' A user control that pairs a check box with an editor. Ticking the box enables the editor, and
' the tick state and the editor's last value are kept in the public fields Checked and Value. On
' load the editor starts disabled unless EditorIsEnabled was set beforehand. Handlers are attached
' when the controls are first assigned and removed when the control is disposed.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

<System.Drawing.ToolboxBitmapAttribute(GetType(DevExpress.XtraEditors.XtraUserControl))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bCheckPlusEditor
    Inherits bXtraUserControl

    Dim _Checker As bCheckEdit
    Dim _editor As BaseEdit
    Public Member As String
    Public Value As Object
    Public Checked As Boolean
    Public EditorIsEnabled As Boolean = False

    <System.ComponentModel.Browsable(False),
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property Checker As bCheckEdit
        Get
            Return _Checker
        End Get
        Set(ByVal value As bCheckEdit)
            ' The handler is attached only on the first non-Nothing assignment; a control assigned
            ' later to replace it is not subscribed.
            Dim prov As Boolean = _Checker Is Nothing
            _Checker = value
            If prov And Not value Is Nothing Then
                AddHandler Checker.CheckedChanged, AddressOf Checker_CheckedChanged
            End If
        End Set
    End Property
    <System.ComponentModel.Browsable(False),
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property Editor As BaseEdit
        Get
            Return _editor
        End Get
        Set(ByVal value As BaseEdit)
            Dim prov As Boolean = _editor Is Nothing
            _editor = value
            If prov And Not value Is Nothing Then
                AddHandler Editor.EditValueChanged, AddressOf Editor_EditValueChanged
            End If
        End Set
    End Property

    Private Sub Checker_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Editor must be set before the box is toggled.
        Editor.Enabled = CType(sender, bCheckEdit).Checked
        Checked = CType(sender, bCheckEdit).Checked
    End Sub
    Private Sub CheckPlusEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' EditorIsEnabled works once: it enables the editor at load and is then reset to
            ' False.
            If EditorIsEnabled Then
                Editor.Enabled = True
                EditorIsEnabled = False
            Else
                Editor.Enabled = False
            End If

        End If
    End Sub
    Private Sub Editor_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Value follows every edit, so it holds the editor's latest value whether or not the box
        ' is ticked.
        Value = CType(sender, BaseEdit).EditValue
    End Sub
    Public Label As bLabel = Nothing
    Public Sub New()
        If Not Systemove.IsDesignMode Then
        End If
    End Sub
    ''' <summary>
    ''' Unsubscribes from both child controls so they no longer call into this disposed control.
    ''' </summary>
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If IsNothing(Me.Checker) = False Then
            RemoveHandler Me.Checker.CheckedChanged, AddressOf Checker_CheckedChanged
        End If
        If IsNothing(Me.Editor) = False Then
            RemoveHandler Me.Editor.EditValueChanged, AddressOf Editor_EditValueChanged
        End If

    End Sub
End Class
