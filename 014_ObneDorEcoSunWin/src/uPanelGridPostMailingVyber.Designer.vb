<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPostMailingVyber
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl prepise Dispose, aby vycistil zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyzaduje Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNAMKA: Nasledujuca procedura je vyzadovana Windows Form Designerom
    'Pouziva sa na upravy cez Windows Form Designer.  
    'Neupravovat pomocou editora zdrojoveho kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPostMailingVyber))
        Me.BarPostMailingVyber = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyberOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyberPrevadzky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyberOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPoznamka = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOdstranitOsobu = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarPostMailingVyber})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonVyberOrganizacie, Me.BarButtonVyberPrevadzky, Me.BarButtonVyberOsoby, Me.BarButtonPoznamka, Me.BarButtonOdstranitOsobu})
        Me.BarManagerGrid.MaxItemId = 44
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
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.Enabled = False
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.Enabled = False
        '
        'BarPostMailingVyber
        '
        Me.BarPostMailingVyber.BarName = "Custom 6"
        Me.BarPostMailingVyber.DockCol = 0
        Me.BarPostMailingVyber.DockRow = 2
        Me.BarPostMailingVyber.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarPostMailingVyber.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVyberOrganizacie, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVyberPrevadzky, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVyberOsoby, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPoznamka), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonOdstranitOsobu)})
        resources.ApplyResources(Me.BarPostMailingVyber, "BarPostMailingVyber")
        Me.BarPostMailingVyber.Visible = False
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 34
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonVyberOrganizacie
        '
        resources.ApplyResources(Me.BarButtonVyberOrganizacie, "BarButtonVyberOrganizacie")
        Me.BarButtonVyberOrganizacie.Glyph = CType(resources.GetObject("BarButtonVyberOrganizacie.Glyph"), System.Drawing.Image)
        Me.BarButtonVyberOrganizacie.Id = 35
        Me.BarButtonVyberOrganizacie.Name = "BarButtonVyberOrganizacie"
        '
        'BarButtonVyberPrevadzky
        '
        resources.ApplyResources(Me.BarButtonVyberPrevadzky, "BarButtonVyberPrevadzky")
        Me.BarButtonVyberPrevadzky.Glyph = CType(resources.GetObject("BarButtonVyberPrevadzky.Glyph"), System.Drawing.Image)
        Me.BarButtonVyberPrevadzky.Id = 36
        Me.BarButtonVyberPrevadzky.Name = "BarButtonVyberPrevadzky"
        '
        'BarButtonVyberOsoby
        '
        resources.ApplyResources(Me.BarButtonVyberOsoby, "BarButtonVyberOsoby")
        Me.BarButtonVyberOsoby.Glyph = CType(resources.GetObject("BarButtonVyberOsoby.Glyph"), System.Drawing.Image)
        Me.BarButtonVyberOsoby.Id = 37
        Me.BarButtonVyberOsoby.Name = "BarButtonVyberOsoby"
        '
        'BarButtonPoznamka
        '
        resources.ApplyResources(Me.BarButtonPoznamka, "BarButtonPoznamka")
        Me.BarButtonPoznamka.Glyph = CType(resources.GetObject("BarButtonPoznamka.Glyph"), System.Drawing.Image)
        Me.BarButtonPoznamka.Id = 39
        Me.BarButtonPoznamka.Name = "BarButtonPoznamka"
        '
        'BarButtonOdstranitOsobu
        '
        resources.ApplyResources(Me.BarButtonOdstranitOsobu, "BarButtonOdstranitOsobu")
        Me.BarButtonOdstranitOsobu.Glyph = CType(resources.GetObject("BarButtonOdstranitOsobu.Glyph"), System.Drawing.Image)
        Me.BarButtonOdstranitOsobu.Id = 40
        Me.BarButtonOdstranitOsobu.Name = "BarButtonOdstranitOsobu"
        '
        'uPanelGridPostMailingVyber
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPostMailingVyber"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarPostMailingVyber As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyberOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyberPrevadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyberOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPoznamka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonOdstranitOsobu As DevExpress.XtraBars.BarButtonItem
End Class
