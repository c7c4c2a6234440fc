Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridSkolenie
    Inherits Fw.Win.uPanelGrid

    'Vo formulari je vyzadovana pre Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNAMKA: Následovný postup je vyžadovaný pre Windows Form Designer
    'Môže sa upraviť pomocou Windows Form Designer.  
    'Neupravujte ho pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadovaný postup Návrhára
    'Môže sa upraviť pomocou Návrhára.  
    'Neupravujte ho pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridSkolenie))
        Me.BarButtonPrevodSkoleni = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPrevodSkoleni})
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
        'BarItemMenu
        '
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrevodSkoleni)})
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonPrevodSkoleni
        '
        resources.ApplyResources(Me.BarButtonPrevodSkoleni, "BarButtonPrevodSkoleni")
        Me.BarButtonPrevodSkoleni.Id = 47
        Me.BarButtonPrevodSkoleni.Name = "BarButtonPrevodSkoleni"
        '
        'uPanelGridSkolenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridSkolenie"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents BarButtonPrevodSkoleni As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
