Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridSpracovanie
    Inherits uPanelGrid

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridSpracovanie))
        Me.BarButtonNovyZretazenyZaznam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOpravaZretazenehoZaznamu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVymazanieaZretazenehoZaznamu = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonNovyZretazenyZaznam, Me.BarButtonOpravaZretazenehoZaznamu, Me.BarButtonVymazanieaZretazenehoZaznamu})
        Me.BarManagerGrid.MaxItemId = 37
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
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonNovyZretazenyZaznam
        '
        resources.ApplyResources(Me.BarButtonNovyZretazenyZaznam, "BarButtonNovyZretazenyZaznam")
        Me.BarButtonNovyZretazenyZaznam.Glyph = CType(resources.GetObject("BarButtonNovyZretazenyZaznam.Glyph"), System.Drawing.Image)
        Me.BarButtonNovyZretazenyZaznam.Id = 34
        Me.BarButtonNovyZretazenyZaznam.Name = "BarButtonNovyZretazenyZaznam"
        '
        'BarButtonOpravaZretazenehoZaznamu
        '
        resources.ApplyResources(Me.BarButtonOpravaZretazenehoZaznamu, "BarButtonOpravaZretazenehoZaznamu")
        Me.BarButtonOpravaZretazenehoZaznamu.Glyph = CType(resources.GetObject("BarButtonOpravaZretazenehoZaznamu.Glyph"), System.Drawing.Image)
        Me.BarButtonOpravaZretazenehoZaznamu.Id = 35
        Me.BarButtonOpravaZretazenehoZaznamu.Name = "BarButtonOpravaZretazenehoZaznamu"
        '
        'BarButtonVymazanieaZretazenehoZaznamu
        '
        resources.ApplyResources(Me.BarButtonVymazanieaZretazenehoZaznamu, "BarButtonVymazanieaZretazenehoZaznamu")
        Me.BarButtonVymazanieaZretazenehoZaznamu.Glyph = CType(resources.GetObject("BarButtonVymazanieaZretazenehoZaznamu.Glyph"), System.Drawing.Image)
        Me.BarButtonVymazanieaZretazenehoZaznamu.Id = 36
        Me.BarButtonVymazanieaZretazenehoZaznamu.Name = "BarButtonVymazanieaZretazenehoZaznamu"
        '
        'uPanelGridSpracovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridSpracovanie"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonNovyZretazenyZaznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonOpravaZretazenehoZaznamu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVymazanieaZretazenehoZaznamu As DevExpress.XtraBars.BarButtonItem

End Class
