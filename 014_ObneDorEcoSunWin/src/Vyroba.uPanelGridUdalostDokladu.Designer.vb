<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridUdalostDokladu
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridUdalostDokladu))
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'BarManagerGrid
        '
        CType(Me.BarManagerGrid,DevExpress.XtraBars.BarManager).MaxItemId = 33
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"),DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"),System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"),System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"),System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"),DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"),DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = false
        Me.GridView.OptionsHint.ShowFooterHints = false
        Me.GridView.OptionsView.ShowGroupPanel = false
        '
        'uPanelGridUdalostDokladu
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridUdalostDokladu"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridControl,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
