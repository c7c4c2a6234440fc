' Filter editor whose column menu, for XPCollectionSunDisplay sources, lists columns through
' StlpecVyberu wrappers that build and cache their sub-columns on first read. FilterControlSun
' sets PripravujeVyber when a popup editor is about to open with no active editor. It clears the
' flag once that editor's repository properties are initialised or a column menu item is added.
' While the flag is set, wrappers below the top level report no children, so preparing a selection
' does not expand the column tree.
Imports DevExpress.XtraFilterEditor
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<ToolboxBitmap(GetType(FilterEditorControl)), ToolboxItem(True)> _
Public Class bFilterEditorControl
    Inherits FilterEditorControl
    ''' <summary>
    ''' The wrapped column menu is used only while UseMenuForOperandsAndOperators stays False.
    ''' </summary>
    Sub New()
        MyBase.New
        AllowAggregateEditing = FilterControlAllowAggregateEditing.AggregateWithCondition
        ShowDateTimeOperators = True
        ShowFunctions = True
        ShowGroupCommandsIcon = True
        ShowIsNullOperatorsForStrings = True
        ShowOperandTypeIcon = True
        UseMenuForOperandsAndOperators = False
    End Sub

    ''' <summary>
    ''' Supplies the tree control that tracks PripravujeVyber and creates the custom view info.
    ''' </summary>
    Protected Overrides Function CreateTreeControl() As FilterControl
        Return New FilterControlSun()
    End Function

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
    End Sub
    ''' <summary>
    ''' Filter control, ktory negeneruje podpolozky v strome selectov, ak sa aktualne uzol nerozbaluje
    ''' </summary>
    Private Class FilterControlSun

        Inherits FilterControl

        ''' <summary>
        ''' Read by StlpecVyberu; while True, wrappers deeper than level 0 hide their sub-columns.
        ''' </summary>
        Friend PripravujeVyber As Boolean

        Protected Overrides Function CreateViewInfo() As ViewInfo.BaseStyleControlViewInfo
            Return New FilterControlViewInfoSun(Me)
        End Function

        ''' <summary>
        ''' The base decision is returned unchanged; only whether it opens a fresh selection is
        ''' recorded.
        ''' </summary>
        Protected Overrides Function IsHaveToShowPopupEditor() As Boolean
            Dim value As Boolean = MyBase.IsHaveToShowPopupEditor()

            PripravujeVyber = value AndAlso MyBase.ActiveEditor Is Nothing

            Return value
        End Function

        Protected Overrides Sub InitRepositoryProperties(ByVal item As RepositoryItem)
            ' The Finally clears the flag even when base initialisation throws, so it cannot stay
            ' set and hide sub-columns later.
            Try
                MyBase.InitRepositoryProperties(item)
            Finally
                PripravujeVyber = False
            End Try
        End Sub
    End Class

    Private Class FilterControlViewInfoSun

        Inherits FilterControlViewInfo

        Public Sub New(ByVal control As FilterControl)
            MyBase.New(control)
        End Sub

        Protected Overrides Sub AddColumnMenuItem(ByVal menuItems As DevExpress.Utils.Menu.DXMenuItemCollection, ByVal selectableItem As ITreeSelectableItem)
            ' The cast holds because this private view info is created only by
            ' FilterControlSun.CreateViewInfo.
            Dim ownerControl As FilterControlSun = CType(MyBase.OwnerControl, FilterControlSun)
            ' Clearing the flag lets the wrappers built for this menu list their sub-columns.
            ownerControl.PripravujeVyber = False

            Dim column As FilterColumn = TryCast(selectableItem, FilterColumn)
            ' Wrapping applies only when operands are not chosen by menu, the source is an
            ' XPCollectionSunDisplay and the item is a column; anything else goes to the base
            ' menu.
            If Not MyBase.OwnerControl.UseMenuForOperandsAndOperators AndAlso TypeOf MyBase.OwnerControl.SourceControl Is XPCollectionSunDisplay AndAlso column IsNot Nothing Then
                Dim wrapper As ITreeSelectableItem = New StlpecVyberu(column, ownerControl, 0)

                ' A column is listed only if it is selectable itself or has at least one child,
                ' and the Tag carries the wrapper rather than the original column.
                If wrapper.AllowSelect OrElse wrapper.Children IsNot Nothing AndAlso wrapper.Children.Count > 0 Then
                    menuItems.Add(New DevExpress.Utils.Menu.DXMenuItem(wrapper.Text) With {.Tag = wrapper})
                End If
            Else
                MyBase.AddColumnMenuItem(menuItems, selectableItem)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a FilterColumn: column properties, Parent and the tree members answer from the
    ''' original, and only Children is replaced by a cached list of wrappers one level deeper.
    ''' </summary>
    Private Class StlpecVyberu

        Inherits FilterColumn

        Implements ITreeSelectableItem

        Private ReadOnly povodnyStlpec As FilterColumn
        Private ReadOnly stromovaPolozka As ITreeSelectableItem
        Private ReadOnly control As FilterControlSun
        ''' <summary>
        ''' Depth in the menu tree, 0 for top-level columns.
        ''' </summary>
        Private ReadOnly uroven As Integer
        Private podpolozky As List(Of ITreeSelectableItem)
        ''' <summary>
        ''' Kept apart from the list so a column whose children are Nothing is not queried again.
        ''' </summary>
        Private podpolozkyNacitane As Boolean

        Public Sub New(ByVal stlpec As FilterColumn, ByVal pControl As FilterControlSun, ByVal pUroven As Integer)
            povodnyStlpec = stlpec
            control = pControl
            uroven = pUroven
            stromovaPolozka = stlpec
        End Sub

        Public Overrides ReadOnly Property ColumnCaption As String
            Get
                Return povodnyStlpec.ColumnCaption
            End Get
        End Property

        Public Overrides ReadOnly Property ColumnType As Type
            Get
                Return povodnyStlpec.ColumnType
            End Get
        End Property

        Public Overrides ReadOnly Property FieldName As String
            Get
                Return povodnyStlpec.FieldName
            End Get
        End Property

        Public Overrides ReadOnly Property ColumnEditor As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return povodnyStlpec.ColumnEditor
            End Get
        End Property

        Public Overrides ReadOnly Property Image As System.Drawing.Image
            Get
                Return povodnyStlpec.Image
            End Get
        End Property

        Public Overrides ReadOnly Property HasChildren As Boolean
            Get
                Return povodnyStlpec.HasChildren
            End Get
        End Property

        Public Overrides ReadOnly Property IsList As Boolean
            Get
                Return povodnyStlpec.IsList
            End Get
        End Property

        Public Overrides ReadOnly Property IsAggregate As Boolean
            Get
                Return povodnyStlpec.IsAggregate
            End Get
        End Property

        ''' <summary>
        ''' Setting Parent on the wrapper changes the original column.
        ''' </summary>
        Public Overrides Property Parent As IBoundProperty
            Set(ByVal value As IBoundProperty)
                povodnyStlpec.Parent = value
            End Set
            Get
                Return povodnyStlpec.Parent
            End Get
        End Property

        Private ReadOnly Property ITreeSelectableItem_Parent As ITreeSelectableItem Implements ITreeSelectableItem.Parent
            Get
                Return stromovaPolozka.Parent
            End Get
        End Property

        Private ReadOnly Property ITreeSelectableItem_AllowSelect As Boolean Implements ITreeSelectableItem.AllowSelect
            Get
                Return stromovaPolozka.AllowSelect
            End Get
        End Property

        Private ReadOnly Property ITreeSelectableItem_Text As String Implements ITreeSelectableItem.Text
            Get
                Return stromovaPolozka.Text
            End Get
        End Property

        Private ReadOnly Property ITreeSelectableItem_Children As List(Of ITreeSelectableItem) Implements ITreeSelectableItem.Children
            Get
                ' Returns Nothing without caching, so the children are still built on a later read
                ' once the flag is cleared.
                If control.PripravujeVyber AndAlso uroven > 0 Then Return Nothing

                If Not podpolozkyNacitane Then
                    Dim podriadeneUzly As List(Of ITreeSelectableItem) = stromovaPolozka.Children
                    If podriadeneUzly IsNot Nothing Then
                        podpolozky = New List(Of ITreeSelectableItem)(podriadeneUzly.Count)

                        For Each polozka As ITreeSelectableItem In podriadeneUzly
                            Dim stlpec As FilterColumn = TryCast(polozka, FilterColumn) ' Ak nie je stlpec, mohla by vzniknut rekurzia
                            ' A top-level column with children A, a column, and B, not a column,
                            ' yields a depth-1 wrapper of A and B itself.
                            POdpolozky.Add(If(stlpec IsNot Nothing, New StlpecVyberu(stlpec, control, uroven + 1), polozka))
                        Next
                    End If
                    podpolozkyNacitane = True
                End If

                Return podpolozky
            End Get
        End Property

        ''' <summary>
        ''' Equal to another wrapper of the same column instance and to the bare original column,
        ''' both by reference; the hash code follows the original column.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim iny As StlpecVyberu = TryCast(obj, StlpecVyberu)
            Return Object.ReferenceEquals(povodnyStlpec, If(iny IsNot Nothing, iny.povodnyStlpec, obj))
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return povodnyStlpec.GetHashCode()
        End Function
    End Class
End Class
