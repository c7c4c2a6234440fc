Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars


Namespace EcoSun.Win.Fenrevel
  <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
  Partial Class uPanelGridRozvozy
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl reimplements Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridRozvozy))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVsetkyRozvozy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemZaDatum = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxZaDatum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxZaDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemVsetkyRozvozy, Me.BarEditItemZaDatum})
        Me.BarManagerGrid.MaxItemId = 36
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxZaDatum})
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = false
        Me.BarHlavny.OptionsBar.DisableClose = true
        Me.BarHlavny.OptionsBar.DisableCustomization = true
        Me.BarHlavny.OptionsBar.DrawDragBorder = false
        Me.BarHlavny.OptionsBar.UseWholeRow = true
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = false
        Me.BarStatic.OptionsBar.DrawDragBorder = false
        Me.BarStatic.OptionsBar.UseWholeRow = true
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'Bar2
        '
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemZaDatum, CType(DevExpress.XtraBars.BarItemPaintStyle.Caption, DevExpress.XtraBars.BarItemPaintStyle))})
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = false
        Me.GridView.OptionsHint.ShowFooterHints = false
        Me.GridView.OptionsView.ShowGroupPanel = false
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVsetkyRozvozy)})
        '
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonItemVsetkyRozvozy
        '
        resources.ApplyResources(Me.BarButtonItemVsetkyRozvozy, "BarButtonItemVsetkyRozvozy")
        Me.BarButtonItemVsetkyRozvozy.Enabled = false
        Me.BarButtonItemVsetkyRozvozy.Id = 34
        Me.BarButtonItemVsetkyRozvozy.Name = "BarButtonItemVsetkyRozvozy"
        '
        'BarEditItemZaDatum
        '
        resources.ApplyResources(Me.BarEditItemZaDatum, "BarEditItemZaDatum")
        Me.BarEditItemZaDatum.Edit = Me.RepositoryItemComboBoxZaDatum
        Me.BarEditItemZaDatum.Id = 35
        Me.BarEditItemZaDatum.Name = "BarEditItemZaDatum"
        '
        'RepositoryItemComboBoxZaDatum
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxZaDatum, "RepositoryItemComboBoxZaDatum")
        Me.RepositoryItemComboBoxZaDatum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxZaDatum.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxZaDatum.Name = "RepositoryItemComboBoxZaDatum"
        '
        'uPanelGridRozvozy
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridRozvozy"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxZaDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

  Friend WithEvents BarButtonItemTlacFA As BarButtonItem
  Public WithEvents BarButtonItemVsetkyRozvozy As BarButtonItem
  Friend WithEvents BarEditItemZaDatum As BarEditItem
  Friend WithEvents RepositoryItemComboBoxZaDatum As RepositoryItemComboBox
End Class
End Namespace
