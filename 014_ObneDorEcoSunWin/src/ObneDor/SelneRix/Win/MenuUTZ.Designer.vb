Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuUTZ
    Inherits ObneDor.Fw.Win.MenuMain

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuUTZ))
        Me.BarNadpisUTZ = New DevExpress.XtraBars.BarStaticItem()
        Me.BarUtzAgendy = New DevExpress.XtraBars.BarSubItem()
        Me.BarUTZAgendyOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyDopravne = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyElektricke = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyPlynove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyTlakove = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyZdvihacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyKontajnery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyPrehliadky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyPoruchy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyObjekty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyOsvedceniaOsob = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendySkoleneOsoby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyPlanSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUTZAgendyZoznamSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUtzNastroje = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemXLS2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarUtzCiselniky = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonUTZSkupiny = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUTZCisDefiniciePrehliadky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUTZDruhyNedostatkov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUTZNahradzovanieSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUTZDefinicieSkoleni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarWorkspaceMenuItem1 = New DevExpress.XtraBars.BarWorkspaceMenuItem()
        Me.BarMenuUtz = New DevExpress.XtraBars.Bar()
        Me.BarManagerMdi = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarNadpisUTZ
        '
        Me.BarNadpisUTZ.Caption = "UTZ"
        Me.BarNadpisUTZ.Id = 18
        Me.BarNadpisUTZ.Name = "BarNadpisUTZ"
        Me.BarNadpisUTZ.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarUtzAgendy
        '
        Me.BarUtzAgendy.Caption = "Agendy"
        Me.BarUtzAgendy.Id = 20
        Me.BarUtzAgendy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyDopravne, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyElektricke), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyPlynove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyTlakove), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyZdvihacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyKontajnery), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyPrehliadky, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarUTZAgendyPoruchy, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyObjekty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyOsvedceniaOsob, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendySkoleneOsoby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyPlanSkoleni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUTZAgendyZoznamSkoleni)})
        Me.BarUtzAgendy.Name = "BarUtzAgendy"
        '
        'BarUTZAgendyOrganizacie
        '
        Me.BarUTZAgendyOrganizacie.Caption = "Organizácie"
        Me.BarUTZAgendyOrganizacie.Id = 87
        Me.BarUTZAgendyOrganizacie.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyOrganizacie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyOrganizacie.Name = "BarUTZAgendyOrganizacie"
        '
        'BarUTZAgendyDopravne
        '
        Me.BarUTZAgendyDopravne.Caption = "Dopravné"
        Me.BarUTZAgendyDopravne.Id = 73
        Me.BarUTZAgendyDopravne.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyDopravne.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyDopravne.Name = "BarUTZAgendyDopravne"
        '
        'BarUTZAgendyElektricke
        '
        Me.BarUTZAgendyElektricke.Caption = "Elektrické"
        Me.BarUTZAgendyElektricke.Id = 74
        Me.BarUTZAgendyElektricke.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyElektricke.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyElektricke.Name = "BarUTZAgendyElektricke"
        '
        'BarUTZAgendyPlynove
        '
        Me.BarUTZAgendyPlynove.Caption = "Plynové"
        Me.BarUTZAgendyPlynove.Id = 76
        Me.BarUTZAgendyPlynove.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyPlynove.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyPlynove.Name = "BarUTZAgendyPlynove"
        '
        'BarUTZAgendyTlakove
        '
        Me.BarUTZAgendyTlakove.Caption = "Tlakové"
        Me.BarUTZAgendyTlakove.Id = 75
        Me.BarUTZAgendyTlakove.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyTlakove.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyTlakove.Name = "BarUTZAgendyTlakove"
        '
        'BarUTZAgendyZdvihacie
        '
        Me.BarUTZAgendyZdvihacie.Caption = "Zdvíhacie"
        Me.BarUTZAgendyZdvihacie.Id = 71
        Me.BarUTZAgendyZdvihacie.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyZdvihacie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyZdvihacie.Name = "BarUTZAgendyZdvihacie"
        '
        'BarUTZAgendyKontajnery
        '
        Me.BarUTZAgendyKontajnery.Caption = "Kontajnery"
        Me.BarUTZAgendyKontajnery.Id = 90
        Me.BarUTZAgendyKontajnery.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyKontajnery.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyKontajnery.Name = "BarUTZAgendyKontajnery"
        '
        'BarUTZAgendyPrehliadky
        '
        Me.BarUTZAgendyPrehliadky.Caption = "Prehliadky"
        Me.BarUTZAgendyPrehliadky.Id = 82
        Me.BarUTZAgendyPrehliadky.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyPrehliadky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyPrehliadky.Name = "BarUTZAgendyPrehliadky"
        '
        'BarUTZAgendyPoruchy
        '
        Me.BarUTZAgendyPoruchy.Caption = "Poruchy"
        Me.BarUTZAgendyPoruchy.Id = 125
        Me.BarUTZAgendyPoruchy.ImageOptions.Image = CType(resources.GetObject("BarUTZAgendyPoruchy.ImageOptions.Image"), System.Drawing.Image)
        Me.BarUTZAgendyPoruchy.Name = "BarUTZAgendyPoruchy"
        '
        'BarUTZAgendyObjekty
        '
        Me.BarUTZAgendyObjekty.Caption = "Objekty"
        Me.BarUTZAgendyObjekty.Id = 507
        Me.BarUTZAgendyObjekty.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.home
        Me.BarUTZAgendyObjekty.Name = "BarUTZAgendyObjekty"
        '
        'BarUTZAgendyOsvedceniaOsob
        '
        Me.BarUTZAgendyOsvedceniaOsob.Caption = "Osvedčenia osôb"
        Me.BarUTZAgendyOsvedceniaOsob.Id = 503
        Me.BarUTZAgendyOsvedceniaOsob.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Contract
        Me.BarUTZAgendyOsvedceniaOsob.Name = "BarUTZAgendyOsvedceniaOsob"
        '
        'BarUTZAgendySkoleneOsoby
        '
        Me.BarUTZAgendySkoleneOsoby.Caption = "Školené osoby"
        Me.BarUTZAgendySkoleneOsoby.Id = 504
        Me.BarUTZAgendySkoleneOsoby.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_user
        Me.BarUTZAgendySkoleneOsoby.Name = "BarUTZAgendySkoleneOsoby"
        '
        'BarUTZAgendyPlanSkoleni
        '
        Me.BarUTZAgendyPlanSkoleni.Caption = "Plán školení"
        Me.BarUTZAgendyPlanSkoleni.Id = 505
        Me.BarUTZAgendyPlanSkoleni.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_execute
        Me.BarUTZAgendyPlanSkoleni.Name = "BarUTZAgendyPlanSkoleni"
        '
        'BarUTZAgendyZoznamSkoleni
        '
        Me.BarUTZAgendyZoznamSkoleni.Caption = "Zoznam školení"
        Me.BarUTZAgendyZoznamSkoleni.Id = 506
        Me.BarUTZAgendyZoznamSkoleni.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_check
        Me.BarUTZAgendyZoznamSkoleni.Name = "BarUTZAgendyZoznamSkoleni"
        '
        'BarUtzNastroje
        '
        Me.BarUtzNastroje.Caption = "Import"
        Me.BarUtzNastroje.Id = 83
        Me.BarUtzNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXLS2)})
        Me.BarUtzNastroje.Name = "BarUtzNastroje"
        '
        'BarButtonItemXLS2
        '
        Me.BarButtonItemXLS2.Caption = "Importy z Excelu"
        Me.BarButtonItemXLS2.Id = 512
        Me.BarButtonItemXLS2.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.exporttoxlsx_16x16
        Me.BarButtonItemXLS2.Name = "BarButtonItemXLS2"
        '
        'BarUtzCiselniky
        '
        Me.BarUtzCiselniky.Caption = "Číselníky"
        Me.BarUtzCiselniky.Id = 127
        Me.BarUtzCiselniky.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonUTZSkupiny, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUTZCisDefiniciePrehliadky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUTZDruhyNedostatkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUTZNahradzovanieSkoleni), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUTZDefinicieSkoleni)})
        Me.BarUtzCiselniky.Name = "BarUtzCiselniky"
        '
        'BarButtonUTZSkupiny
        '
        Me.BarButtonUTZSkupiny.Caption = "Skupiny UTZ"
        Me.BarButtonUTZSkupiny.Id = 140
        Me.BarButtonUTZSkupiny.ImageOptions.Image = CType(resources.GetObject("BarButtonUTZSkupiny.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonUTZSkupiny.Name = "BarButtonUTZSkupiny"
        '
        'BarButtonUTZCisDefiniciePrehliadky
        '
        Me.BarButtonUTZCisDefiniciePrehliadky.Caption = "Definície prehliadok"
        Me.BarButtonUTZCisDefiniciePrehliadky.Id = 128
        Me.BarButtonUTZCisDefiniciePrehliadky.ImageOptions.Image = CType(resources.GetObject("BarButtonUTZCisDefiniciePrehliadky.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonUTZCisDefiniciePrehliadky.Name = "BarButtonUTZCisDefiniciePrehliadky"
        '
        'BarButtonUTZDruhyNedostatkov
        '
        Me.BarButtonUTZDruhyNedostatkov.Caption = "Číselník nedostatkov"
        Me.BarButtonUTZDruhyNedostatkov.Id = 508
        Me.BarButtonUTZDruhyNedostatkov.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.warning
        Me.BarButtonUTZDruhyNedostatkov.Name = "BarButtonUTZDruhyNedostatkov"
        '
        'BarButtonUTZNahradzovanieSkoleni
        '
        Me.BarButtonUTZNahradzovanieSkoleni.Caption = "Druhy školení a nahrádzanie"
        Me.BarButtonUTZNahradzovanieSkoleni.Id = 509
        Me.BarButtonUTZNahradzovanieSkoleni.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_update
        Me.BarButtonUTZNahradzovanieSkoleni.Name = "BarButtonUTZNahradzovanieSkoleni"
        '
        'BarButtonUTZDefinicieSkoleni
        '
        Me.BarButtonUTZDefinicieSkoleni.Caption = "Definície školení"
        Me.BarButtonUTZDefinicieSkoleni.Id = 510
        Me.BarButtonUTZDefinicieSkoleni.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.book_info
        Me.BarButtonUTZDefinicieSkoleni.Name = "BarButtonUTZDefinicieSkoleni"
        '
        'BarWorkspaceMenuItem1
        '
        Me.BarWorkspaceMenuItem1.Caption = "BarWorkspaceMenuItem1"
        Me.BarWorkspaceMenuItem1.Id = 383
        Me.BarWorkspaceMenuItem1.Name = "BarWorkspaceMenuItem1"
        '
        'BarMenuUtz
        '
        Me.BarMenuUtz.BarName = "UTZ"
        Me.BarMenuUtz.DockCol = 0
        Me.BarMenuUtz.DockRow = 0
        Me.BarMenuUtz.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenuUtz.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarNadpisUTZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUtzAgendy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUtzCiselniky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarUtzNastroje)})
        Me.BarMenuUtz.Text = "UTZ"
        Me.BarMenuUtz.Visible = False
        '
        'BarManagerMdi
        '
        Me.BarManagerMdi.AllowMoveBarOnToolbar = False
        Me.BarManagerMdi.AllowShowToolbarsPopup = False
        Me.BarManagerMdi.AutoSaveInRegistry = True
        Me.BarManagerMdi.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenuUtz})
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMdi.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMdi.Form = Me
        Me.BarManagerMdi.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarNadpisUTZ, Me.BarUtzAgendy, Me.BarUTZAgendyZdvihacie, Me.BarUTZAgendyDopravne, Me.BarUTZAgendyElektricke, Me.BarUTZAgendyTlakove, Me.BarUTZAgendyPlynove, Me.BarUTZAgendyPrehliadky, Me.BarUtzNastroje, Me.BarUTZAgendyOrganizacie, Me.BarUTZAgendyKontajnery, Me.BarUTZAgendyPoruchy, Me.BarUtzCiselniky, Me.BarButtonUTZCisDefiniciePrehliadky, Me.BarButtonUTZSkupiny, Me.BarUTZAgendyOsvedceniaOsob, Me.BarUTZAgendySkoleneOsoby, Me.BarUTZAgendyPlanSkoleni, Me.BarUTZAgendyZoznamSkoleni, Me.BarUTZAgendyObjekty, Me.BarButtonUTZDruhyNedostatkov, Me.BarButtonUTZNahradzovanieSkoleni, Me.BarButtonUTZDefinicieSkoleni, Me.BarButtonItemXLS2})
        Me.BarManagerMdi.MaxItemId = 513
        Me.BarManagerMdi.ShowScreenTipsInMenus = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMdi
        Me.barDockControlTop.Size = New System.Drawing.Size(402, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 84)
        Me.barDockControlBottom.Manager = Me.BarManagerMdi
        Me.barDockControlBottom.Size = New System.Drawing.Size(402, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Manager = Me.BarManagerMdi
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 55)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(402, 29)
        Me.barDockControlRight.Manager = Me.BarManagerMdi
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 55)
        '
        'MenuUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MenuUTZ"
        Me.Size = New System.Drawing.Size(402, 84)
        CType(Me.BarManagerMdi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarNadpisUTZ As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarUtzAgendy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarUTZAgendyOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyDopravne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyElektricke As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyPlynove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyTlakove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyZdvihacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyKontajnery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyPrehliadky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyPoruchy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUtzNastroje As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarUtzCiselniky As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonUTZSkupiny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUTZCisDefiniciePrehliadky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarWorkspaceMenuItem1 As DevExpress.XtraBars.BarWorkspaceMenuItem
    Friend WithEvents BarMenuUtz As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerMdi As Fw.Win.bBarManager
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarUTZAgendyOsvedceniaOsob As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendySkoleneOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyPlanSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyZoznamSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarUTZAgendyObjekty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUTZDruhyNedostatkov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUTZNahradzovanieSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUTZDefinicieSkoleni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXLS2 As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
