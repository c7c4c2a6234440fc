' Builds an image-combo editor whose items carry their own background and text colours. These
' colours are applied both to rows in the dropdown list and to the closed editor.
' RepositoryItemCustomEdit registers the editor under the name "CustomEdit", linking the editor
' class, its repository item, the stock view info and MyImageComboBoxEditPainter. Both static
' constructors call that registration, so it happens whichever type is used first.
' MyImageComboBoxItem stores the two colours. The dropdown drawing hook and the painter copy those
' colours into the appearance before the base drawing runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Registrator
Imports System.Drawing
Imports System.ComponentModel

<System.ComponentModel.ToolboxItem(True)>
<UserRepositoryItem("RegisterCustomEdit")> _
Public Class RepositoryItemCustomEdit
    Inherits RepositoryItemImageComboBox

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
        ' If the bitmap resource cannot be read, the exception is ignored and the editor is still
        ' registered, with img left as Nothing.
        Dim img As Image = Nothing
        Try
            img = CType(Bitmap.FromStream(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("DevExpress.CustomEditors.CustomEdit.bmp")), Bitmap)
        Catch generatedExceptionName As System.Exception
        End Try
        EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(CustomEditName, GetType(CustomEditColor), GetType(RepositoryItemCustomEdit), GetType(ImageComboBoxEditViewInfo), New MyImageComboBoxEditPainter(), True, img))
    End Sub

    Protected Overrides Sub RaiseDropDownCustomDrawItem(ByVal e As ListBoxDrawItemEventArgs)
        ' The base call runs first, so handlers attached to the event see default colours and the
        ' item colours then override them.
        MyBase.RaiseDropDownCustomDrawItem(e)
        Dim item As MyImageComboBoxItem = TryCast(e.Item, MyImageComboBoxItem)

        ' Plain ImageComboBoxItem rows and the selected row keep their default appearance, so the
        ' selection highlight stays visible.
        If item Is Nothing OrElse e.State = Windows.Forms.DrawItemState.Selected Then
            Return
        End If

        e.Appearance.BackColor = item.BackColor
        e.Appearance.ForeColor = item.ForeColor
    End Sub
End Class

Public Class CustomEditColor
    Inherits ImageComboBoxEdit

    Shared Sub New()
        RepositoryItemCustomEdit.RegisterCustomEdit()
    End Sub

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return "CustomEdit"
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public Shadows ReadOnly Property Properties() As RepositoryItemCustomEdit
        Get
            ' Returns Nothing when the underlying repository item is not a
            ' RepositoryItemCustomEdit.
            Return TryCast(MyBase.Properties, RepositoryItemCustomEdit)
        End Get
    End Property

End Class

Public Class MyImageComboBoxEditPainter
    Inherits ImageComboBoxEditPainter

    Protected Overrides Sub DrawContent(ByVal info As ControlGraphicsInfoArgs)
        Dim vi As ImageComboBoxEditViewInfo = TryCast(info.ViewInfo, ImageComboBoxEditViewInfo)

        ' Finds the item whose Value equals the current EditValue. If no item matches, or the
        ' match is a plain ImageComboBoxItem, the default colours are used.
        Dim item As MyImageComboBoxItem = TryCast(vi.Item.Items.GetItem(vi.EditValue), MyImageComboBoxItem)
        If item IsNot Nothing Then
            vi.PaintAppearance.BackColor = item.BackColor
            vi.PaintAppearance.ForeColor = item.ForeColor
        End If

        ' The base painter draws with the appearance changed above, so the colours must be set
        ' before this call.
        MyBase.DrawContent(info)
    End Sub
End Class

''' <summary>
''' Combo item that adds a background and a text colour. The dropdown drawing and the editor painter
''' read these colours.
''' </summary>
Public Class MyImageComboBoxItem
    Inherits ImageComboBoxItem
    Private m_backColor As Color
    Private m_foreColor As Color

    Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Int32, ByVal backColor As Color, ByVal foreColor As Color)
        MyBase.New(description, value, imageIndex)
        m_backColor = backColor
        m_foreColor = foreColor
    End Sub

    Public Property BackColor() As Color
        Get
            Return Me.m_backColor
        End Get
        Set(ByVal value As Color)
            ' The setter only stores a changed value and raises no notification, so the new colour
            ' appears on the next paint.
            If Me.m_backColor <> value Then
                Me.m_backColor = value
            End If
        End Set
    End Property

    Public Property ForeColor() As Color
        Get
            Return Me.m_foreColor
        End Get
        Set(ByVal value As Color)
            If Me.m_foreColor <> value Then
                Me.m_foreColor = value
            End If
        End Set
    End Property
End Class
