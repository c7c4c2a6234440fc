Imports DevExpress.XtraEditors.Registrator

''' <summary>
''' Settings of the multi-line button editor (bButtonEditMultiLine): whether Enter and Tab are typed into the text
''' and which scroll bars it shows. Registered under the editor's type name so the editor is made with them.
''' </summary>
<UserRepositoryItem("RegisterButtonEditMultiLine")>
Public Class RepositoryItemButtonEditMultiLine
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

    Public Const EditorName As String = "ButtonEditMultiLine"

    Public Shared Sub RegisterButtonEditMultiLine()
        If EditorRegistrationInfo.Default.Editors.Exists(Function(x) x.Name = EditorName) Then Return
        EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(EditorName, GetType(bButtonEditMultiLine), GetType(RepositoryItemButtonEditMultiLine), Nothing, Nothing, True))
    End Sub

    Public Overrides ReadOnly Property EditorTypeName As String
        Get
            Return EditorName
        End Get
    End Property

    Public Property AcceptsReturn As Boolean = True
    Public Property AcceptsTab As Boolean
    Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
    ' Lines the editor shows (designers set 0: as many as its height gives).
    Public Property LinesCount As Integer
End Class
