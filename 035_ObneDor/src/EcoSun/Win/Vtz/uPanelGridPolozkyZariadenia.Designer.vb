Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPolozkyZariadenia
  Inherits ObneDor.Fw.Win.uPanelGrid

  'UserControl overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPolozkyZariadenia))
    Me.BarPresunut = New DevExpress.XtraBars.Bar
    Me.BarPresunutDoZariadenia = New DevExpress.XtraBars.BarButtonItem
    Me.BarPresunutDoPoloziek = New DevExpress.XtraBars.BarButtonItem
    CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BarManagerGrid
    '
    Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarPresunut})
    Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarPresunutDoPoloziek, Me.BarPresunutDoZariadenia})
    Me.BarManagerGrid.MaxItemId = 50
    '
    'BarHlavny
    '
    Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
    Me.BarHlavny.OptionsBar.DisableClose = True
    Me.BarHlavny.OptionsBar.DisableCustomization = True
    Me.BarHlavny.OptionsBar.DrawDragBorder = False
    Me.BarHlavny.OptionsBar.UseWholeRow = True
    '
    'BarStatic
    '
    Me.BarStatic.OptionsBar.AllowQuickCustomization = False
    Me.BarStatic.OptionsBar.DrawDragBorder = False
    Me.BarStatic.OptionsBar.UseWholeRow = True
    '
    'GridControl
    '
    Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
    Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
    Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
    Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
    Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
    '
    'GridView
    '
    Me.GridView.OptionsHint.ShowCellHints = False
    Me.GridView.OptionsHint.ShowFooterHints = False
    Me.GridView.OptionsView.ShowGroupPanel = False
    '
    'BarPresunut
    '
    Me.BarPresunut.BarName = "Custom 6"
    Me.BarPresunut.DockCol = 1
    Me.BarPresunut.DockRow = 1
    Me.BarPresunut.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.BarPresunut.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarPresunutDoZariadenia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPresunutDoPoloziek)})
    Me.BarPresunut.Offset = 150
    resources.ApplyResources(Me.BarPresunut, "BarPresunut")
    Me.BarPresunut.Visible = False
    '
    'BarPresunutDoZariadenia
    '
    resources.ApplyResources(Me.BarPresunutDoZariadenia, "BarPresunutDoZariadenia")
    Me.BarPresunutDoZariadenia.Glyph = My.Resources.Resources.BO_MoveTo_Product
    Me.BarPresunutDoZariadenia.Id = 49
    Me.BarPresunutDoZariadenia.LargeGlyph = CType(resources.GetObject("BarPresunutDoZariadenia.LargeGlyph"), System.Drawing.Image)
    Me.BarPresunutDoZariadenia.Name = "BarPresunutDoZariadenia"
    Me.BarPresunutDoZariadenia.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'BarPresunutDoPoloziek
    '
    resources.ApplyResources(Me.BarPresunutDoPoloziek, "BarPresunutDoPoloziek")
    Me.BarPresunutDoPoloziek.Glyph = CType(resources.GetObject("BarPresunutDoPoloziek.Glyph"), System.Drawing.Image)
    Me.BarPresunutDoPoloziek.Id = 48
    Me.BarPresunutDoPoloziek.Name = "BarPresunutDoPoloziek"
    Me.BarPresunutDoPoloziek.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'uPanelGridPolozkyZariadenia
    '
    resources.ApplyResources(Me, "$this")
    Me.Name = "uPanelGridPolozkyZariadenia"
    CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BarPresunut As DevExpress.XtraBars.Bar
  Friend WithEvents BarPresunutDoPoloziek As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarPresunutDoZariadenia As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
