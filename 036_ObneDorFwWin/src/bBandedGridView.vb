' Extends the DevExpress banded grid view with read-only, row-based multi-select defaults, a
' history of focused rows, and an Excel-style column filter popup that can be anchored to a
' calling control. It also applies resource captions in the column and group-panel menus. The
' constructor sets every default and creates MoveHistory; the focus handler feeds it each focused
' row's Oid, and the Disposed handler releases it. Column width, column position and band width
' changes are reported to the hosting bXtraForm, but only once UzJeNAcitany is true.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.Handler
Imports DevExpress.XtraGrid.Views.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors

<System.ComponentModel.ToolboxItem(True),
System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraGrid.Views.BandedGrid.BandedGridView))>
Public Class bBandedGridView
    Inherits DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Implements IGridViewSun
    Public Property MoveHistory As GridViewMoveHistory Implements IGridViewSun.MoveHistory
    ''' <summary>
    ''' Backing field for CallingControl; it holds one pending anchor for the next filter popup and
    ''' is cleared when that popup opens.
    ''' </summary>
    Private m_CallingButton As System.Windows.Forms.Control
    ''' <summary>
    ''' Starts False in the constructor, and while False the width, position and band handlers
    ''' report nothing; being public, it must be set true by the owner before layout changes are
    ''' passed on.
    ''' </summary>
    Public UzJeNAcitany As Boolean

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal grid As DevExpress.XtraGrid.GridControl)
        MyBase.New(grid)
        UzJeNAcitany = False

        MoveHistory = New GridViewMoveHistory


        ' Even rows get their own appearance, and UseBackColor makes that appearance's back color
        ' actually apply.
        Me.OptionsView.EnableAppearanceEvenRow = True

        Me.Appearance.EvenRow.Options.UseBackColor = True

        ' Columns keep their own widths instead of being stretched to the view, and cells cannot
        ' be edited.
        Me.OptionsView.ColumnAutoWidth = False
        Me.OptionsBehavior.Editable = False

        Me.OptionsSelection.MultiSelect = True
        ' Selection works on whole rows, not on single cells.
        Me.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect

        Me.OptionsBehavior.AllowIncrementalSearch = True

        Me.OptionsView.ShowGroupPanel = False

        Me.OptionsHint.ShowCellHints = True
        Me.OptionsHint.ShowColumnHeaderHints = True
        Me.OptionsHint.ShowFooterHints = True
        ' Both line kinds are switched off explicitly with DefaultBoolean.False rather than left
        ' to the skin default.
        Me.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

        Me.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel

    End Sub

    Private Sub bBandedGridView_Disposed(sender As Object, e As EventArgs)
        ' The IsNot Nothing check makes a second run harmless after the reference has been
        ' cleared.
        If MoveHistory IsNot Nothing Then MoveHistory.Dispose()
        MoveHistory = Nothing

    End Sub

#Region "Popup menu"
    Private Sub GridView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs)

        ' Only column-header and group-panel menus are touched; in both, the item tagged as column
        ' customization gets a show or hide caption picked from the current ShowGroupPanel, e.g. a
        ' hidden panel gives the show caption.
        If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Column Then

            Dim menu As DevExpress.XtraGrid.Menu.GridViewColumnMenu = e.Menu

            For Each item As DXMenuItem In menu.Items

                If item.Tag = DevExpress.XtraGrid.Localization.GridStringId.MenuColumnColumnCustomization Then
                    If Me.OptionsView.ShowGroupPanel = False Then
                        item.Caption = My.Resources.Zobraziť_panel_zoskupovania
                    Else
                        item.Caption = My.Resources.Skryť_panel_zoskupovania
                    End If

                ElseIf item.Tag = DevExpress.XtraGrid.Localization.GridStringId.MenuColumnChooseColumn Then
                    ' The column chooser item only has its caption replaced.
                    item.Caption = My.Resources.Výber_stĺpcov
                End If

            Next

        ElseIf e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Group Then
            Dim menu As DevExpress.XtraGrid.Menu.GridViewGroupPanelMenu = e.Menu
            For Each item As DXMenuItem In menu.Items
                If item.Tag = DevExpress.XtraGrid.Localization.GridStringId.MenuColumnColumnCustomization Then
                    If Me.OptionsView.ShowGroupPanel = False Then
                        item.Caption = My.Resources.Zobraziť_panel_zoskupovania
                    Else
                        item.Caption = My.Resources.Skryť_panel_zoskupovania
                    End If
                End If
            Next


        End If

    End Sub
#End Region

#Region "Filter"
    ''' <summary>
    ''' A caller sets this right before opening a filter popup to anchor it; ShowFilterPopup uses it
    ''' once and then clears it.
    ''' </summary>
    Public Property CallingControl As System.Windows.Forms.Control
        Set(ByVal value As System.Windows.Forms.Control)
            m_CallingButton = value
        End Set
        Get
            Return m_CallingButton
        End Get
    End Property
    Protected Overrides Sub ShowFilterPopup(ByVal column As GridColumn,
    ByVal bounds As Rectangle, ByVal ownerControl As System.Windows.Forms.Control, ByVal creator As Object)

        ' Changes made in this column's Excel-style filter popup are not applied immediately.
        column.OptionsFilter.ImmediateUpdatePopupExcelFilter = DevExpress.Utils.DefaultBoolean.False
        ' vyber filter buttonom
        If CallingControl IsNot Nothing Then

            ' A grid control as anchor places the popup over this view's focused cell.
            If TypeOf CallingControl Is DevExpress.XtraGrid.GridControl Then

                Dim vi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = Me.GetViewInfo
                Dim ci As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = vi.GetGridCellInfo(Me.FocusedRowHandle, Me.FocusedColumn)
                bounds = ci.Bounds


            Else

                ' Treats CallingControl.Location as a point in the form's client area, converts it
                ' to screen coordinates and then into ownerControl's client coordinates, so the
                ' popup lines up with the control.
                Dim panelPoint As Point =
                    ownerControl.PointToClient(Me.GridControl.FindForm.
                                                    PointToScreen(CallingControl.Location))

                ' Starts halfway down the control; Height / 2 yields a Double that is narrowed
                ' back to Integer, e.g. Y 100 with height 24 gives 112, and with height 25 gives
                ' 112.5, which rounds to 112 by banker's rounding.
                Dim newPoint As New Point(panelPoint.X, panelPoint.Y + CallingControl.Size.Height / 2)
                ' Width follows the calling control, while height keeps what the base view
                ' proposed.
                Dim size As New Size(CallingControl.Size.Width, bounds.Size.Height)

                bounds = New Rectangle(newPoint, size)
            End If

            ' Cleared so the next popup opens at the base view's own bounds unless a new anchor is
            ' set.
            CallingControl = Nothing

        End If

        MyBase.ShowFilterPopup(column, bounds, ownerControl, creator)

    End Sub
#End Region


    Protected Overrides ReadOnly Property ViewName() As String
        Get
            Return "bBandedGridView"
        End Get
    End Property

    ''' <summary>
    ''' Makes the column customization window this view's own form type instead of the default one.
    ''' </summary>
    Protected Overrides Function CreateCustomizationForm() As DevExpress.XtraGrid.Views.Grid.Customization.CustomizationForm
        Return New bBandedCustomizationForm(Me)
    End Function

    ''' <summary>
    ''' Lifts the base view's protected handler to Friend so code in the same assembly can reach it.
    ''' </summary>
    Friend ReadOnly Property Handler() As BaseViewHandler
        Get
            Return MyBase.Handler
        End Get
    End Property

    ''' <summary>
    ''' Records the Oid of each newly focused data row; handles with no data object, where GetRow
    ''' returns Nothing, are skipped. Oid is read late-bound, so the row object must expose an Oid
    ''' convertible to Guid.
    ''' </summary>
    Private Sub bGridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

        Dim pos = e.FocusedRowHandle


        Dim row = Me.GetRow(pos)

        If row Is Nothing Then Exit Sub

        Dim oid As Guid = row.Oid
        MoveHistory.AddRow(oid)

    End Sub

    ''' <summary>
    ''' Finds the hosting form through uPanelGrid's ParentForm when the grid sits directly in one,
    ''' otherwise through FindForm, and calls MenilRozlozenie only if that form is a bXtraForm; any
    ''' other host is ignored.
    ''' </summary>
    Private Sub ZmenaRozlozenia()
        Dim tempParrent As System.Windows.Forms.Control = Me.GridControl.Parent
        If TypeOf tempParrent Is uPanelGrid Then
            If TypeOf CType(tempParrent, uPanelGrid).ParentForm Is bXtraForm Then CType(CType(tempParrent, uPanelGrid).ParentForm, bXtraForm).MenilRozlozenie()
        Else
            tempParrent = Me.GridControl.FindForm
            If TypeOf tempParrent Is bXtraForm Then CType(tempParrent, bXtraForm).MenilRozlozenie()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the two below share the same UzJeNAcitany gate before calling
    ''' ZmenaRozlozenia.
    ''' </summary>
    Private Sub bBandedGridView_ColumnWidthChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles Me.ColumnWidthChanged
        If UzJeNAcitany Then
            ZmenaRozlozenia()
        End If
    End Sub

    Private Sub bGridView_ColumnPositionChanged(sender As Object, e As EventArgs) Handles Me.ColumnPositionChanged
        If UzJeNAcitany Then
            ZmenaRozlozenia()
        End If
    End Sub

    Private Sub bBandedGridView_BandWidthChanged(sender As Object, e As BandEventArgs) Handles Me.BandWidthChanged
        If UzJeNAcitany Then
            ZmenaRozlozenia()
        End If
    End Sub

    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
