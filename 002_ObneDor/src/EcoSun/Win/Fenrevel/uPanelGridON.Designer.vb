Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridON
    Inherits ObneDor.Fw.Win.uPanelGrid

    'uPanelGrid overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadováno Návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je požadována pro Návrháře Windows Form.
    'Může být modifikována pomocí Návrháře Windows Form. 
    'Neupravovat pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridON))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonIndZlavaNaPoloz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMnozstevnaZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTovarOdberZlava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonZrusAllZlavyPolozky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAllZlavyAllPolozky = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonIndZlavaNaPoloz, Me.BarButtonZrusAllZlavyPolozky, Me.BarButtonItemAllZlavyAllPolozky, Me.BarButtonTovarOdberZlava, Me.BarButtonMnozstevnaZlava})
        Me.BarManagerGrid.MaxItemId = 40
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
        Me.GridControl.MainView = Me.GridView
        '
        'GridControl.EmbeddedNavigator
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
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonIndZlavaNaPoloz
        '
        resources.ApplyResources(Me.BarButtonIndZlavaNaPoloz, "BarButtonIndZlavaNaPoloz")
        Me.BarButtonIndZlavaNaPoloz.Id = 34
        Me.BarButtonIndZlavaNaPoloz.Name = "BarButtonIndZlavaNaPoloz"
        '
        'BarButtonMnozstevnaZlava
        '
        resources.ApplyResources(Me.BarButtonMnozstevnaZlava, "BarButtonMnozstevnaZlava")
        Me.BarButtonMnozstevnaZlava.Id = 38
        Me.BarButtonMnozstevnaZlava.Name = "BarButtonMnozstevnaZlava"
        '
        'BarButtonTovarOdberZlava
        '
        resources.ApplyResources(Me.BarButtonTovarOdberZlava, "BarButtonTovarOdberZlava")
        Me.BarButtonTovarOdberZlava.Id = 37
        Me.BarButtonTovarOdberZlava.Name = "BarButtonTovarOdberZlava"
        '
        'BarButtonZrusAllZlavyPolozky
        '
        resources.ApplyResources(Me.BarButtonZrusAllZlavyPolozky, "BarButtonZrusAllZlavyPolozky")
        Me.BarButtonZrusAllZlavyPolozky.Id = 35
        Me.BarButtonZrusAllZlavyPolozky.Name = "BarButtonZrusAllZlavyPolozky"
        '
        'BarButtonItemAllZlavyAllPolozky
        '
        resources.ApplyResources(Me.BarButtonItemAllZlavyAllPolozky, "BarButtonItemAllZlavyAllPolozky")
        Me.BarButtonItemAllZlavyAllPolozky.Enabled = False
        Me.BarButtonItemAllZlavyAllPolozky.Id = 36
        Me.BarButtonItemAllZlavyAllPolozky.Name = "BarButtonItemAllZlavyAllPolozky"
        '
        'uPanelGridON
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridON"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonIndZlavaNaPoloz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonZrusAllZlavyPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAllZlavyAllPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTovarOdberZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMnozstevnaZlava As DevExpress.XtraBars.BarButtonItem
End Class

End Namespace
