Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridKontacie
    Inherits Fw.Win.uPanelGrid

    'Uvoľňuje prostriedky, ktoré komponent používa.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents BarManualnaKontaciaFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarZobrazenieKontacie As DevExpress.XtraBars.BarEditItem
    Friend repoZobrazenieKontacie As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    'Dôležité pre Návrhára prezentácie systému Windows.
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná Návrhárom prezentácie systému Windows.
    'Môžete to upraviť pomocou Návrhára prezentácie systému Windows.  
    'Neupravovujte to v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKontacie))
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarManualnaKontaciaFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManualnaKontaciaFA.Name = "BarManualnaKontaciaFA"
        Me.BarManualnaKontaciaFA.Caption = "Manuálna kontácia FA"
        Me.BarManualnaKontaciaFA.ImageOptions.Image = My.Resources.Resources.edit_16x16
        Me.BarManualnaKontaciaFA.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarManualnaKontaciaFA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarManagerGrid.Items.Add(Me.BarManualnaKontaciaFA)
        Me.BarHlavny.AddItem(Me.BarManualnaKontaciaFA)
        Me.repoZobrazenieKontacie = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        CType(Me.repoZobrazenieKontacie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.repoZobrazenieKontacie.Name = "repoZobrazenieKontacie"
        Me.repoZobrazenieKontacie.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
        Me.repoZobrazenieKontacie.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Manuálna", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Automatická", 0, -1)})
        Me.BarZobrazenieKontacie = New DevExpress.XtraBars.BarEditItem()
        Me.BarZobrazenieKontacie.Name = "BarZobrazenieKontacie"
        Me.BarZobrazenieKontacie.Caption = "Zobrazenie"
        Me.BarZobrazenieKontacie.Edit = Me.repoZobrazenieKontacie
        Me.BarZobrazenieKontacie.EditWidth = 110
        Me.BarZobrazenieKontacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarManagerGrid.RepositoryItems.Add(Me.repoZobrazenieKontacie)
        Me.BarManagerGrid.Items.Add(Me.BarZobrazenieKontacie)
        Me.BarHlavny.AddItem(Me.BarZobrazenieKontacie)
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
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
        'uPanelGridKontacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridKontacie"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoZobrazenieKontacie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
