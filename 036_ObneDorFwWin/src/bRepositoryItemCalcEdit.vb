' Registers a calculator editor named CustomEdit with the DevExpress editor registry, pairing the
' CustomEdit control with bRepositoryItemCalcEdit, its view info and a button-edit painter. Both
' types call RegisterCustomEdit from their shared constructors, so registration runs when either
' is first used.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Registrator
Imports DevExpress.XtraEditors.Repository

<DevExpress.XtraEditors.Registrator.UserRepositoryItem("RegisterCustomEdit")> _
<ToolboxItem(True)> _
Public Class bRepositoryItemCalcEdit
    Inherits RepositoryItemCalcEdit

    Public Const CustomEditName As String = "CustomEdit"
    Shared Sub New()
        RegisterCustomEdit()
    End Sub

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return CustomEditName
        End Get
    End Property

    Public Shared Sub RegisterCustomEdit()
        Dim img As Image = Nothing
        ' If the embedded bitmap is missing or unreadable, the error is swallowed and the editor
        ' registers without an image.
        Try
            img = CType(System.Drawing.Bitmap.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("DevExpress.CustomEditors.CustomEdit.bmp")), Bitmap)
        Catch
        End Try
        EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(CustomEditName, GetType(CustomEdit), GetType(bRepositoryItemCalcEdit),
            GetType(DevExpress.XtraEditors.ViewInfo.CalcEditViewInfo), New DevExpress.XtraEditors.Drawing.ButtonEditPainter(), True, img))
    End Sub
End Class

Public Class CustomEdit
    Inherits bCalcEdit

    Shared Sub New()
        bRepositoryItemCalcEdit.RegisterCustomEdit()
    End Sub


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The empty body means the base Enter handling does not run for this edit.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
    End Sub


    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return "CustomEdit"
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Shadows ReadOnly Property Properties() As bRepositoryItemCalcEdit
        Get
            ' Returns Nothing if the base properties are not a bRepositoryItemCalcEdit.
            Return TryCast(MyBase.Properties, bRepositoryItemCalcEdit)
        End Get
    End Property
End Class
