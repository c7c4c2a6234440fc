' Builds the column-header popup menu for grid views and runs the chosen command. When the view is
' a bGridView inside a uPanelGrid, the menu can offer a status-bar toggle. When the bound object
' type implements iPoradie, it adds a custom row-order toggle and a manual sort entry. Every menu
' gets a column-chooser entry and a submenu of checkable column captions. Each item's Tag, either
' a command string or a GridColumn, is what OnMenuItemClick dispatches on. The view given to the
' constructor is kept in pView and used both when building and when handling clicks.
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports GridColumns = DevExpress.XtraGrid.Columns

'Zdroj: https://www.devexpress.com/Support/Center/Question/Details/Q487318/show-popup-and-bind-labels-to-columns-in-tableview
<System.Drawing.ToolboxBitmap(GetType(GridViewMenu))>
<System.ComponentModel.ToolboxItem(True)>
Public Class GridViewColumnButtonMenu
    Inherits GridViewMenu

    Private pView As GridView

    Public Sub New(ByVal lView As GridView)
        MyBase.New(lView)
        pView = lView
    End Sub

    Protected Overrides Sub CreateItems()
        ' Removes the base menu's default items, so only the entries built here appear.
        Me.Items.Clear()

        Dim menuText As String
        Dim fieldMenu As String

        Dim objType As Type = Nothing

        If TypeOf pView Is bGridView Then
            Dim lGridView As bGridView = pView
            Dim lControl As Control = lGridView.GridControl.Parent

            If Not lGridView.Nastavovac Then

                If TypeOf lControl Is uPanelGrid Then
                    Dim lGrid As uPanelGrid = lControl
                    objType = lGrid.ObjectType

                    If Not lGrid.BezBarov Then
                        menuText = My.Resources.Resources.Zapnúť
                        fieldMenu = "_A"
                        ' GridStatusBar is 1 when the bar is on, as set by ZapniVypnGridStatusBar.
                        ' The tag suffix _B then turns it off and _A turns it on.
                        If lGrid.GridStatusBar = 1 Then
                            fieldMenu = "_B"
                            menuText = My.Resources.Resources.Vypnúť
                        End If

                        Me.Items.Add(CreateMenuItem(String.Format(My.Resources.Resources._0_stavový_riadok, menuText), Nothing, "SATUSBAR" & fieldMenu, True))
                    End If
                End If
            End If

        ElseIf TypeOf pView Is bGridViewSort Then
            Dim lGridViewSort As bGridViewSort = pView
            If Not lGridViewSort.Nastavovac Then
                ' For the sort view, the object type comes from the item type of its DataSource
                ' collection.
                objType = GlobalData.GetCollectionObjectType(lGridViewSort.DataSource)
            End If
        End If

        If objType IsNot Nothing Then
            If GetType(iPoradie).IsAssignableFrom(objType) Then
                fieldMenu = "_A"
                menuText = My.Resources.Resources.Zapnúť
                Dim pomImg = GridMenuImages.Column.Images(1)

                If pView.SortedColumns IsNot Nothing Then
                    Dim lColumn As GridColumns.GridColumn = pView.SortedColumns(0)

                    If lColumn IsNot Nothing Then
                        ' Custom ordering counts as on when the first sorted column's field equals
                        ' OrderFieldName, ignoring case. The entry then switches to the Vypnúť
                        ' text, the _B tag and image 0.
                        If lColumn.FieldName.ToUpper.Equals(uPanelSortGrid.OrderFieldName.ToUpper) Then
                            menuText = My.Resources.Resources.Vypnúť
                            fieldMenu = "_B"
                            pomImg = GridMenuImages.Column.Images(0)
                        End If
                    End If
                End If

                Me.Items.Add(CreateMenuItem(String.Format(My.Resources.Resources._0_vlastné_triedenie_riadkov, menuText), pomImg, "OnOrderCust" & fieldMenu, True))
                Me.Items.Add(CreateMenuItem(My.Resources.Resources.Manuálne_utriediť_riadky, My.Resources.Resources.sort, My.Resources.Resources.Vlastne, True))
            End If
        End If

        Me.Items.Add(CreateMenuItem(My.Resources.Resources.Výber_stĺpcov, GridMenuImages.Column.Images(3), "Customization", True))

        Dim columns As New List(Of String)()
        Dim dicColumns As New Dictionary(Of String, GridColumns.GridColumn)
        Dim pomColIndex As Integer = 0
        Dim pomCaptionIndex As Integer = 0

        ' pomColIndex counts every column from 1, including ones hidden from customization, so a
        ' generated caption reflects the column's position in Columns.
        For Each lColumn As GridColumns.GridColumn In CType(View, GridView).Columns
            pomColIndex += 1

            If lColumn.OptionsColumn.ShowInCustomizationForm Then
                Dim columnCaption As String = lColumn.Caption
                ' Caption falls back to FieldName, then Name. If the result is still blank, a
                ' numbered resource caption is used.
                If String.IsNullOrEmpty(columnCaption) Then columnCaption = lColumn.FieldName
                If String.IsNullOrEmpty(columnCaption) Then columnCaption = lColumn.Name

                If String.IsNullOrEmpty(columnCaption.Trim) Then columnCaption = String.Format(My.Resources.Resources.Stĺpec_0, pomColIndex)
LZ:

                ' Duplicate captions get a suffix from a counter shared across all columns that is
                ' never reset. For example, three columns captioned "Cena" become "Cena", "Cena -
                ' 1" and "Cena - 2". If "Cena - 2" already existed, the third becomes "Cena - 2 -
                ' 3".
                If dicColumns.ContainsKey(columnCaption) Then
                    pomCaptionIndex = pomCaptionIndex + 1
                    columnCaption = columnCaption & " - " & pomCaptionIndex
                    GoTo LZ
                Else
                    dicColumns.Add(columnCaption, lColumn)
                    columns.Add(columnCaption)
                End If
            End If
        Next

        ' Sorts captions with the default string comparer, which depends on the current culture,
        ' so the submenu order does not follow the column order.
        columns.Sort()

        Dim dxSubMenuItem As New DevExpress.Utils.Menu.DXSubMenuItem(My.Resources.Resources.Stĺpce_tabuľky)
        dxSubMenuItem.BeginGroup = True
        Me.Items.Add(dxSubMenuItem)

        For Each lStr As String In columns
            Dim lColumn As GridColumns.GridColumn = dicColumns.Item(lStr)
            If lColumn.OptionsColumn.ShowInCustomizationForm Then
                ' An item is checked when its column is visible, and the GridColumn itself is
                ' stored as the Tag for the click handler.
                dxSubMenuItem.Items.Add(CreateMenuCheckItem(lStr, lColumn.VisibleIndex >= 0, Nothing, lColumn, True))
            End If
        Next
    End Sub

    Protected Overrides Sub OnMenuItemClick(ByVal sender As Object, ByVal e As EventArgs)
        ' If a subscriber reports the click as handled, none of the built-in actions below run.
        If RaiseClickEvent(sender, Nothing) Then Return
        Dim item As DevExpress.Utils.Menu.DXMenuItem = sender
        If item.Tag Is Nothing Then Return

        If TypeOf item.Tag Is GridColumns.GridColumn Then
            Dim lColumn As GridColumns.GridColumn = CType(item.Tag, GridColumns.GridColumn)
            If lColumn.VisibleIndex >= 0 Then
                lColumn.VisibleIndex = -1
            Else
                ' A hidden column is shown again at the end of the visible columns, not at its
                ' earlier position.
                lColumn.VisibleIndex = View.VisibleColumns.Count
            End If
        Else
            If item.Tag.ToString = "Customization" Then
                View.ShowCustomization()
            ElseIf item.Tag.ToString = My.Resources.Resources.Vlastne0 Then

                Dim lFormOrders As FormOrders = Nothing

                ' The order form gets the grid's parent control for a bGridView, or the
                ' application object plus the view for a bGridViewSort.
                If TypeOf pView Is bGridView Then
                    Dim lControl As Control = CType(pView, bGridView).GridControl.Parent
                    lFormOrders = New FormOrders(lControl)

                ElseIf TypeOf pView Is bGridViewSort Then
                    Dim lApp As AplikaciaWin = CType(CType(pView, bGridViewSort).pomUow.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)
                    lFormOrders = New FormOrders(lApp, CType(pView, bGridViewSort))
                End If

                If lFormOrders IsNot Nothing Then lFormOrders.Show()

            ElseIf item.Tag.ToString = "OnOrderCust_A" Then
                ' The _A and _B tags differ only in the on/off flag. Both use the PoradieRiadku
                ' field with ascending order.
                uPanelSortGrid.ZapniVlastneUtriedenie(pView, True, "PoradieRiadku", True, False, DevExpress.Data.ColumnSortOrder.Ascending)
            ElseIf item.Tag.ToString = "OnOrderCust_B" Then
                uPanelSortGrid.ZapniVlastneUtriedenie(pView, False, "PoradieRiadku", True, False, DevExpress.Data.ColumnSortOrder.Ascending)
            ElseIf item.Tag.ToString = "SATUSBAR_A" Then
                ZapniVypnGridStatusBar(True)
            ElseIf item.Tag.ToString = "SATUSBAR_B" Then
                ZapniVypnGridStatusBar(False)
            End If

        End If
    End Sub

    Private Sub ZapniVypnGridStatusBar(ByVal zapni As Boolean)
        If TypeOf pView Is bGridView Then
            Dim lGrid As uPanelGrid = CType(pView, bGridView).GridControl.Parent
            ' 1 marks the bar as on and -1 as off, matching the single value checked when the menu
            ' is built.
            Dim pomBar As Integer = IIf(zapni, 1, -1)
            lGrid.GridStatusBar = pomBar
            lGrid.BarStatic.Visible = zapni
        End If
    End Sub
End Class
