' Adds a collapsible category tree beside an existing item in a form's DevExpress layout.
' NajdiKategoriaStrom must run first: it builds, once, a borderless group that holds a host panel,
' plus a splitter, and places both to the left of the target item. ZobrazKategoriaStrom then
' creates the MainPanelKategorieStrom inside that panel on first need. It either re-attaches a
' detached group, or, on a button click, toggles the splitter's collapse state. PoLoade calls it
' without a click.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Public Class ObjektKategorie
    Inherits ObjektKategorieBase

    Private oknoOdkaz As Fw.Win.bXtraForm
    Private _layoutControlItem As LayoutControlItem
    Private _uPanelGridOrganizacia As uPanelGridOrganizacia

    Private ZobrazovanyStlpec As String
    Private MainFieldInPolozky As String

    Private MainLayControl As bLayoutControl
    Private Nacitane As Object = False

    Public mergeToolGroup As bLayoutControlGroup
    Public KategoriePanel As MainPanelKategorieStrom = Nothing

    Private panelek As PanelControl


    ''' <summary>
    ''' This overload sets no ZobrazovanyStlpec, so VyrobObject passes Nothing to NastavParamPreTyp.
    ''' </summary>
    Public Sub New(upomPanel As uPanelGrid, loknoOdkaz As Fw.Win.bXtraForm, layoutControlItem As bLayoutControlItem, lMainLayControl As bLayoutControl, lPostfix As String)

        oknoOdkaz = loknoOdkaz
        _layoutControlItem = layoutControlItem
        MainLayControl = lMainLayControl

        Panel = upomPanel
        PostFix = lPostfix

    End Sub

    ''' <summary>
    ''' This overload does not set PostFix.
    ''' </summary>
    Public Sub New(lZobrazovanyStlpec As String, lMainFieldInPolozky As String, upomPanel As uPanelGrid, loknoOdkaz As Fw.Win.bXtraForm, layoutControlItem As LayoutControlItem, lMainLayControl As bLayoutControl)

        oknoOdkaz = loknoOdkaz
        _layoutControlItem = layoutControlItem
        MainLayControl = lMainLayControl
        ZobrazovanyStlpec = lZobrazovanyStlpec
        MainFieldInPolozky = lMainFieldInPolozky

        Panel = upomPanel

    End Sub

    Public Sub NajdiKategoriaStrom()
        ' LayControlKategorie doubles as the built-once flag, so a second call changes nothing.
        If LayControlKategorie Is Nothing Then

            ' BeginUpdate and EndUpdate batch the layout changes so the layout is recalculated
            ' once; the Finally block still runs EndUpdate if a step throws.
            MainLayControl.BeginUpdate()
            Try

                mergeToolGroup = New bLayoutControlGroup
                mergeToolGroup.BeginInit()
                mergeToolGroup.Name = "LayoutControlGroupKategorie"
                mergeToolGroup.Text = String.Empty
                mergeToolGroup.TextVisible = False
                ' The group stays hidden while it is inserted and is only made visible after
                ' EndUpdate, below.
                mergeToolGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                mergeToolGroup.GroupBordersVisible = False
                mergeToolGroup.Size = New Size(120, _layoutControlItem.Height)
                mergeToolGroup.EndInit()

                Splitter = New bSplitterItem
                Splitter.Size = New Size(6, _layoutControlItem.Height)
                Splitter.IsCollapsible = DevExpress.Utils.DefaultBoolean.True

                panelek = New PanelControl
                panelek.Name = "panelKategorie"
                panelek.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                panelek.Parent = oknoOdkaz
                panelek.Dock = System.Windows.Forms.DockStyle.Fill

                LayControlKategorie = mergeToolGroup.AddItem
                LayControlKategorie.Control = panelek
                LayControlKategorie.Text = String.Empty
                LayControlKategorie.TextVisible = False

                mergeToolGroup.AddItem(LayControlKategorie)

                MainLayControl.Root.Add(mergeToolGroup)

                ' The group goes to the left of the target item first. The splitter is then moved
                ' to the left of the same item, which puts it between the group and the target.
                mergeToolGroup.Move(_layoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Left)

                MainLayControl.AddItem(Splitter)

                Splitter.Move(_layoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Left)

            Finally
                MainLayControl.EndUpdate()
            End Try

            mergeToolGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            mergeToolGroup.Width = 120
            Splitter.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End If
    End Sub

    Private Sub VyrobObject()
        ' The tree panel is built only once. It is parented to panelek, so NajdiKategoriaStrom
        ' must have run first or the tree gets no parent.
        If KategoriePanel Is Nothing Then
            KategoriePanel = New MainPanelKategorieStrom
            KategoriePanel.NastavParamPreTyp(ZobrazovanyStlpec)
            KategoriePanel.StartujPanely(Panel.oAplikaciaWin, Nothing, 1, Panel, PostFix)
            KategoriePanel.Visible = True
            KategoriePanel.Dock = System.Windows.Forms.DockStyle.Fill
            KategoriePanel.Parent = panelek
        End If
    End Sub

    Public Overrides Sub ZobrazKategoriaStrom(buttonClick As Boolean)
        MyBase.ZobrazKategoriaStrom(buttonClick)

        ' mergeToolGroup must already exist from NajdiKategoriaStrom, or this line throws. Both
        ' checks call VyrobObject, which returns early once the panel exists, so a second call is
        ' harmless.
        If Not mergeToolGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            VyrobObject()
        End If

        If KategoriePanel Is Nothing Then
            VyrobObject()
        End If

        If Not buttonClick Then
            If Not KategoriePanel Is Nothing Then
                ' A group with no parent has been taken out of the layout. It is put back under
                ' the root and positioned as in NajdiKategoriaStrom, with its height read again
                ' from the target item.
                If mergeToolGroup.Parent Is Nothing Then
                    mergeToolGroup.Parent = MainLayControl.Root
                    Splitter.Parent = MainLayControl.Root
                    mergeToolGroup.Move(_layoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Left)
                    mergeToolGroup.Size = New Size(120, _layoutControlItem.Height)
                    Splitter.Move(_layoutControlItem, DevExpress.XtraLayout.Utils.InsertType.Left)
                End If
            End If
        Else
            ' A button click only flips the splitter's collapse state, so an expanded tree becomes
            ' collapsed and a collapsed one expands.
            Splitter.IsCollapsed = Not Splitter.IsCollapsed
        End If
    End Sub

    Public Overrides Sub PoLoade()
        MyBase.PoLoade()
        ' Runs after loading with buttonClick False, so it never toggles the splitter.
        ZobrazKategoriaStrom(False)
    End Sub
End Class
