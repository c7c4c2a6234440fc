Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UPanelLicencieZiadosti
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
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
        CType(BarManagerGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuMail, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BarHlavny
        ' 
        BarHlavny.OptionsBar.AllowQuickCustomization = False
        BarHlavny.OptionsBar.DisableClose = True
        BarHlavny.OptionsBar.DisableCustomization = True
        BarHlavny.OptionsBar.DrawDragBorder = False
        BarHlavny.OptionsBar.UseWholeRow = True
        ' 
        ' BarStatic
        ' 
        BarStatic.OptionsBar.AllowQuickCustomization = False
        BarStatic.OptionsBar.DrawDragBorder = False
        BarStatic.OptionsBar.UseWholeRow = True
        ' 
        ' GridControl
        ' 
        GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        GridControl.EmbeddedNavigator.Anchor = AnchorStyles.None
        GridControl.EmbeddedNavigator.BackgroundImageLayout = ImageLayout.None
        GridControl.EmbeddedNavigator.ImeMode = ImeMode.NoControl
        GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        ' 
        ' GridView
        ' 
        GridView.OptionsHint.ShowCellHints = False
        GridView.OptionsHint.ShowFooterHints = False
        GridView.OptionsView.ShowGroupPanel = False
        ' 
        ' UPanelLicencieZiadosti
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        Name = "UPanelLicencieZiadosti"
        CType(BarManagerGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(GridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuMail, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
End Namespace
