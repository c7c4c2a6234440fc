' Runtime code for a grid panel that swaps its designer grid view for a banded view, tints cells
' by band, and accepts dropped data to open a new edit form. The constructor disposes the original
' view, installs a bBandedGridView as the main view and wires the drawing and drag handlers. The
' Load handler then adjusts the toolbar and overrides the print visibility set in the constructor.
' DragEnter records the kind of incoming data in AktualnyDrop. DragDrop reads that value, opens
' the form, then resets AktualnyDrop and DropData.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class uPanelGridDetiNaPotvrdeni
    ''' <summary>
    ''' Holds the arguments of an Outlook-style drop so code reached through EditacnyFormularSpust
    ''' can read them. Unlike DropData, it is not reset after the drop.
    ''' </summary>
    Private DragEventArgs As System.Windows.Forms.DragEventArgs
#Region "public property"

    ''' <summary>
    ''' Created only outside design mode, so it stays Nothing in the designer.
    ''' </summary>
    Public bandedView As bBandedGridView

#End Region
#Region "private property"

    Private ReadOnly Property PamNastavenia() As ObneDor.EcoSun.Data.tNastaveniaPamGlobal
        Get
            ' The cast throws if Uow.AplikaciaData is not an AplikaciaDataEcosun.
            Return CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then


            'hides original view
            GridView.Dispose()
            GridView = Nothing
            'remove original view, must add new view
            Me.GridControl.ViewCollection.Clear()

            bandedView = New bBandedGridView(Me.GridControl)
            With bandedView
                .Name = "GridView"
            End With

            ' Lets users drag bands and columns into other bands.
            Me.bandedView.OptionsCustomization.AllowChangeBandParent = True
            Me.bandedView.OptionsCustomization.AllowChangeColumnParent = True

            ' now add the new view 
            Me.GridControl.ViewCollection.Add(bandedView)
            Me.GridControl.MainView = bandedView
            ' GridView now refers to the banded view, so the handlers attached through GridView
            ' below subscribe to the banded view.
            GridView = Me.GridControl.MainView

            ' The two icons are appended, so their indices depend on what an existing list already
            ' holds.
            If ColumnImageList Is Nothing Then
                ColumnImageList = New System.Windows.Forms.ImageList
            End If
            ColumnImageList.Images.Add(My.Resources.customers)
            ColumnImageList.Images.Add(My.Resources.BO_Contract)

            ' An image list already set on the view is kept.
            If bandedView.Images Is Nothing Then bandedView.Images = ColumnImageList

            AddHandler bandedView.CustomDrawBandHeader, AddressOf GridViewCustomDrawBandHeader
            AddHandler GridView.RowCellStyle, AddressOf GridView1_RowCellStyle

            AddHandler GridControl.DragEnter, AddressOf uPanelGrid_DragEnter
            AddHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
            AddHandler GridView.CustomDrawFooterCell, AddressOf GridView_CustomDrawFooterCell

            AddHandler Me.GridView.CustomDrawRowPreview, AddressOf gridView1_CustomDrawRowPreview

            ' Load runs after the constructor and sets this back to Never, so the print menu ends
            ' up hidden.
            BarSubItemTlac.Visibility = BarItemVisibility.Always
            GridControl.AllowDrop = True

        End If
    End Sub

    Private Sub uPanelGridDetiNaPotvrdeni_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        ' The button is disabled as well as hidden, so it cannot act even if it is made visible
        ' again.
        BarButtonItemNovy.Enabled = False
        'Zablokujeme aby sa nám nespustil aj ovo aj formweb
        NechcemNovyDvojklik = True

        BarButtonItemRefresh.Visibility = BarItemVisibility.Always
        BarButtonItemRefresh.Enabled = True

        BarSubItemTlac.Visibility = BarItemVisibility.Never
    End Sub

#Region "Grid Band Drawing"

    Public Overridable Sub GridViewCustomDrawBandHeader(sender As Object, e As DevExpress.XtraGrid.Views.BandedGrid.BandHeaderCustomDrawEventArgs)
        Dim objView As BandedGridView = CType(sender, BandedGridView)
        Dim Band As GridBand = CType(e.Band, GridBand)

        If Band IsNot Nothing Then
            If Band.Equals(objView.Bands("Databáza")) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            ElseIf Band.Equals(objView.Bands("Doplnené")) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only cells in the focused row are tinted, pink for the Databáza band and green for Doplnené.
    ''' Cells in other bands get their current back color. Cells in other rows keep their default
    ''' appearance.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Dim objView As BandedGridView = CType(sender, BandedGridView)
        Dim objColumn As BandedGridColumn = CType(e.Column, BandedGridColumn)

        Dim databStyle As Color = Color.FromArgb(255, 212, 212)
        Dim dopStyle As Color = Color.FromArgb(212, 255, 212)

        Dim ExtraStyle As Color = Color.FromArgb(255, 255, 153)

        ' With a dark background, darker tints keep the text readable.
        If TmavePozadie Then
            databStyle = Color.FromArgb(138, 92, 92)
            dopStyle = Color.FromArgb(99, 130, 99)
            ExtraStyle = Color.FromArgb(255, 255, 153)
        End If

        If e.RowHandle = objView.FocusedRowHandle Then
            If objColumn.OwnerBand.Equals(objView.Bands("Databáza")) Then
                e.Appearance.BackColor = databStyle
            ElseIf objColumn.OwnerBand.Equals(objView.Bands("Doplnené")) Then
                e.Appearance.BackColor = dopStyle
            Else
                e.Appearance.BackColor = e.Appearance.GetBackColor
            End If
        Else
            If objColumn.OwnerBand.Equals(objView.Bands("Databáza")) Then
            ElseIf objColumn.OwnerBand.Equals(objView.Bands("Doplnené")) Then
            Else
                Return
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Formats are tested in order and the first match wins. For example, data that offers both
    ''' FileGroupDescriptor and Text is treated as OutlookDropMielo.
    ''' </summary>
    Private Sub uPanelGrid_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.StandardDrop
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.OutlookDropMielo
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.ExcelDrop
        Else
            e.Effect = DragDropEffects.None
            AktualnyDrop = DropType.none
        End If
    End Sub

    ''' <summary>
    ''' Both handled kinds open the edit form in Novy mode with id 0. StandardDrop has no branch
    ''' here and only resets the state. DropData is cleared right after the call, so the form must
    ''' read it during EditacnyFormularSpust.
    ''' </summary>
    Private Sub GridControl_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If AktualnyDrop = DropType.ExcelDrop Then
            DropData = e.Data.GetData(DataFormats.Text)
            EditacnyFormularSpust(EditMod.Novy, 0)
        ElseIf AktualnyDrop = DropType.OutlookDropMielo Then
            Me.DragEventArgs = e
            EditacnyFormularSpust(EditMod.Novy, 0)
        End If
        DropData = Nothing
        AktualnyDrop = DropType.none
    End Sub

    ''' <summary>
    ''' Has no body, so footer cells are drawn by default.
    ''' </summary>
    Private Sub GridView_CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs)
    End Sub

End Class
End Namespace
