Imports DevExpress.XtraEditors.Registrator

''' <summary>
''' Settings of the searched-lookup editor (CustomSearchLookUpEdit), registered under that editor's type name so
''' the editor is made with them.
''' </summary>
<UserRepositoryItem("RegisterRepositoryItemMySearch")>
Public Class bRepositoryItemSearchLookupEditEnterVyber1
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    Public Const EditorName As String = "CustomSearchLookUpEdit"

    Public Shared Sub RegisterRepositoryItemMySearch()
        If EditorRegistrationInfo.Default.Editors.Exists(Function(x) x.Name = EditorName) Then Return
        EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(EditorName, GetType(CustomSearchLookUpEdit), GetType(bRepositoryItemSearchLookupEditEnterVyber1), Nothing, Nothing, True))
    End Sub

    Public Overrides ReadOnly Property EditorTypeName As String
        Get
            Return EditorName
        End Get
    End Property

    ''' <summary>The position of the row holding the given key among the lookup's rows (-1 when none).</summary>
    Public Function GetIndexByKeyValue(ByVal keyValue As Object) As Integer
        Return GetDataSourceRowIndex(ValueMember, keyValue)
    End Function
End Class
